Imports System.IO
Imports Ionic.Zip
Imports Ionic.Zlib
Imports System.Windows.Forms
Namespace TAGI.Classes
Public Class Installation
    ''' <summary>
    ''' Settles the install folder. Only when the main executable is missing there does it queue the
    ''' downloads, run them, close the download form and create the launcher and shortcut.
    ''' </summary>
    Public Shared Sub installe()
        ' The download form's click handler is called directly, so a placeholder sender and a
        ' Nothing event argument are built to fit its signature.
        Dim sender As System.Object = "modTélécharge", e As System.EventArgs = Nothing
        Dim répertoireInstallation As String = lecteurParDéfautVALLELOR
        ' With no default drive set, the first four characters of the Programs folder path, such
        ' as "C:\P", resolve to a drive whose text is its root, "C:\".
        If répertoireInstallation = "" Then répertoireInstallation = My.Computer.FileSystem.GetDriveInfo(Mid(My.Computer.FileSystem.SpecialDirectories.Programs, 1, 4)).ToString
        répertoireInstallation = répertoireInstallation & "VALLELOR\"

        ' Creating the folder first means a later check finds it even if the download fails.
        If My.Computer.FileSystem.DirectoryExists(répertoireInstallation) = False Then My.Computer.FileSystem.CreateDirectory(répertoireInstallation)
        If My.Computer.FileSystem.FileExists(répertoireInstallation & "agiw.exe") = False Then
            frmMain.ToolStripProgressBar1.Value = 10

            ' A carriage return goes before every address, so the list shows one file per line.
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "version.txt"
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "Fichiers.exe"
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "Aides.exe"
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "Utilités.exe"
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "Logiciel.exe"
            frmTélécharge.txtFilesToDownload.Text &= vbCr
            frmTélécharge.txtFilesToDownload.Text &= My.Settings.adresseTéléchargement & "9999.exe"
            frmTélécharge.btnStart_Click(sender, e)
            frmTélécharge.Close()
            raccourci()
        Else
            ' The message appears when the executable already exists. End then terminates the
            ' whole application at once.
            MsgBox("Installation déjà effectuée." & vbCr _
                   & "Pour installer à nouveau, vous devez supprimer le répertoire VALLELOR", MsgBoxStyle.Critical, "Attention!")
            End

        End If
    End Sub

    ''' <summary>
    ''' Writes a batch file that copies the executable into the program folder, switches drive and
    ''' starts it, then places a desktop shortcut.
    ''' </summary>
    Public Shared Sub raccourci()

        Try

            Using sw As StreamWriter = New StreamWriter(lecteurParDéfautVALLELOR & "vallelor\maj.bat")

                sw.WriteLine("echo off")

                ' Put text into it
                sw.WriteLine("xcopy " & lecteurParDéfautVALLELOR & "vallelor\agiw.exe " & lecteurParDéfautVALLELOR & "vallelor\logiciel.vallelor\agiw.exe /y")

                ' Add some text to the file

                sw.WriteLine(Mid(lecteurParDéfautVALLELOR, 1, 2))

                ' The previous line writes the first two characters, such as "C:", which switches
                ' the batch session to that drive before this command runs the copied program.
                sw.WriteLine(lecteurParDéfautVALLELOR & "vallelor\logiciel.vallelor\agiw.exe")
                sw.Close()
            End Using

            Dim wsh As IWshRuntimeLibrary.WshShell
            wsh = New IWshRuntimeLibrary.WshShell

            Dim sc As IWshRuntimeLibrary.WshShortcut
            ' CreateShortcut returns an untyped object, so it is cast to set the shortcut
            ' properties. The link file is written only when Save is called.
            sc = CType(wsh.CreateShortcut(My.Computer.FileSystem.SpecialDirectories.Desktop & "\Démo VALLELOR.lnk"), IWshRuntimeLibrary.WshShortcut)
            sc.TargetPath = lecteurParDéfautVALLELOR & "VALLELOR\logiciel.vallelor\agiw.exe"
            sc.IconLocation = lecteurParDéfautVALLELOR & "VALLELOR\logiciel.vallelor\agiw.exe,0"
            sc.Description = "Démarre la comptabilité VALLELOR"
            sc.WorkingDirectory = lecteurParDéfautVALLELOR & "VALLELOR\9999.vallelor"


            sc.Save()


        Catch ex As Exception
            ' A failure here is only reported, and installe's caller continues as if it had
            ' succeeded.
            MessageBox.Show(ex.Message, frmMain.Text)

        End Try

    End Sub
End Class
End Namespace
