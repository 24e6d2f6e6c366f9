Imports Ionic.Zip
Imports SetUpVALLELOR
Imports SetUpVALLELOR.My

''' <summary>
''' The tests drive the forms through their My.Forms default instances and change shared state: the
''' global root, settings, environment variables and the current directory.
''' </summary>
Public Class TâchesTests

    ' Les cinq archives auto-extractibles que Compression fait et qu'installe télécharge.
    Private Shared ReadOnly nomsArchives As String() = {"9999", "Fichiers", "Aides", "Utilités", "Logiciel"}

    ' Les chemins Windows du programme passent par MONO_IOMAP, qui ne tient pas compte de la casse
    ' des dossiers : un lien symbolique tient lieu de ce nom sous une autre casse.
    Private Shared Sub lien(cible As String, nom As String)
        ' WaitForExit makes sure the link exists before the caller goes on.
        Process.Start(New ProcessStartInfo("ln", "-s '" & cible & "' '" & nom & "'") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>
    ''' Showing frmMain runs its Load, which opens the licence dialog without blocking, so the test
    ''' can click Accepter itself.
    ''' </summary>
    <Fact>
    Public Sub Accepter_FermeLaLicenceEtOuvreDialog2()
        MyProject.Forms.frmMain.Show()
        Dim licence = MyProject.Forms.Dialog1
        Assert.True(licence.Visible)

        licence.Accepter_Button.PerformClick()

        Assert.False(licence.Visible)
        Assert.True(MyProject.Forms.frmMain.Visible)
        Assert.Equal("Sélection de l'emplacement pour l'installation.", MyProject.Forms.frmMain.ToolStripStatusLabel1.Text)
        Assert.True(MyProject.Forms.Dialog2.Visible)
        ' Closing both forms lets later tests get fresh default instances.
        MyProject.Forms.Dialog2.Close()
        MyProject.Forms.frmMain.Close()
    End Sub

    <Fact>
    Public Sub Dialog2OK_InstalleDansLeDossierChoisi()
        ' A temporary folder plays the download site: version.txt plus one self-extracting archive
        ' per name, each holding one file under name.vallelor.
        Dim archives = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName & "/"
        Dim dossier = Directory.CreateDirectory(archives & "choix").FullName & "/"
        Dim bureau = Directory.CreateDirectory(archives & "bureau").FullName
        File.WriteAllText(archives & "version.txt", "1")
        For Each nom In nomsArchives
            Using zip As New ZipFile()
                zip.AddEntry(nom & ".vallelor/" & If(nom = "Logiciel", "agiw.exe", "lisezmoi.txt"), nom)
                zip.SaveSelfExtractor(archives & nom & ".exe", SelfExtractorFlavor.ConsoleApplication)
            End Using
        Next
        MySettings.Default("adresseTéléchargement") = "file://" & archives
        ' This points the desktop at bureau, where the shortcut is checked.
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", bureau)
        ' A relative link named vallelor lets the lowercase paths reach the VALLELOR folder
        ' created by installation.
        lien("VALLELOR", dossier & "vallelor")

        MyProject.Forms.Dialog2.Show()
        ' The folder is typed directly; its trailing slash lets the root be joined with VALLELOR.
        MyProject.Forms.Dialog2.ComboBox1.Text = dossier
        MyProject.Forms.Dialog2.OK_Button.PerformClick()

        Assert.Equal(dossier, lecteurParDéfautVALLELOR)
        Assert.Equal(100, MyProject.Forms.frmMain.ToolStripProgressBar1.Value)
        Assert.Equal("1", File.ReadAllText(dossier & "VALLELOR/version.txt"))
        Assert.Equal("Logiciel", File.ReadAllText(dossier & "VALLELOR/Logiciel.vallelor/agiw.exe"))
        Assert.Equal("Utilités", File.ReadAllText(dossier & "VALLELOR/Utilités.vallelor/lisezmoi.txt"))
        ' The batch file and the shortcut hold Windows-style paths with lowercase folder names, so
        ' they are matched as text.
        Assert.Contains(dossier & "vallelor\logiciel.vallelor\agiw.exe", File.ReadAllText(dossier & "VALLELOR/maj.bat"))
        Assert.Contains("TargetPath=" & dossier & "VALLELOR\logiciel.vallelor\agiw.exe", File.ReadAllLines(bureau & "/Démo VALLELOR.lnk"))
        Assert.False(MyProject.Forms.Dialog2.Visible)
    End Sub

    <Fact>
    Public Sub Compression_FaitLesCinqArchivesQueInstalleTélécharge()
        Dim courant = Environment.CurrentDirectory
        ' A random current folder holds the relative U: paths.
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Try
            ' Sans lecteur U:, Compression lit ses fichiers sous U:/VALLELOR et liste ses dossiers
            ' sous leurs noms littéraux (U:\VALLELOR\9999.vallelor, ...).
            For Each nom In nomsArchives
                Directory.CreateDirectory("U:/VALLELOR/" & nom & ".vallelor")
                File.WriteAllText("U:/VALLELOR/" & nom & ".vallelor/lisezmoi.txt", nom)
                ' On Unix a backslash is an ordinary filename character, so each link gives the
                ' literal name a real folder.
                lien("U:/VALLELOR/" & nom & ".vallelor", "U:\" & If(nom = "9999", "VALLELOR", "vallelor") & "\" & nom & ".vallelor")
            Next
            lien("VALLELOR", "U:/vallelor")

            TAGI.Classes.CompressionDécompression.Compression()

            For Each nom In nomsArchives
                ' Each produced .exe is opened as a zip to check that its file's text survived.
                Using zip = ZipFile.Read("U:\VALLELOR\" & nom & ".exe")
                    Using contenu As New StreamReader(zip(nom & ".vallelor/lisezmoi.txt").OpenReader())
                        Assert.Equal(nom, contenu.ReadToEnd())
                    End Using
                End Using
            Next
        Finally
            ' Finally restores the folder even when an assertion fails.
            Environment.CurrentDirectory = courant
        End Try
    End Sub

End Class
