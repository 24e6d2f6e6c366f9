Imports Ionic.Zip

Public Class frmTélécharge

#Region "SUBROUTINES_EVENTS_FORMS_CONTROLS"

    ''' <summary>
    ''' Télécharge chaque adresse de txtFilesToDownload dans le répertoire d'installation et
    ''' décompresse chaque archive auto-extractible (.exe) qui y arrive.
    ''' </summary>
    Public Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Try
            ' The root is joined as is, so it must end with a separator, as drive names like C:\
            ' do.
            Dim répertoireInstallation As String = lecteurParDéfautVALLELOR & "VALLELOR\"
            ' Splitting on CR and LF separately, with RemoveEmptyEntries, drops the empty piece
            ' inside each CRLF pair; blank text gives no addresses, so nothing is downloaded.
            Dim adresses = txtFilesToDownload.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)

            Using client As New System.Net.WebClient()
                For i = 0 To adresses.Length - 1
                    Dim fichier As String = répertoireInstallation & System.IO.Path.GetFileName(adresses(i))
                    client.DownloadFile(adresses(i), fichier)

                    ' DotNetZip reads a self-extracting .exe as a zip, so the archive is unpacked
                    ' straight into the install root, replacing files already there.
                    If System.IO.Path.GetExtension(fichier).ToLower() = ".exe" Then
                        Using zip As ZipFile = ZipFile.Read(fichier)
                            zip.ExtractAll(répertoireInstallation, ExtractExistingFileAction.OverwriteSilently)
                        End Using
                    End If

                    ' Integer division runs before the addition: with five addresses, the second
                    ' gives 10 + 180 \ 5 = 46, and the last always gives 100.
                    frmMain.ToolStripProgressBar1.Value = 10 + 90 * (i + 1) \ adresses.Length
                Next
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

#End Region

End Class
