Imports System.Windows.Forms

Public Class Dialog1

#Region "SUBROUTINES_EVENTS_FORMS"

    ''' <summary>
    ''' This runs on every close, including the one Accepter triggers, so any close without
    ''' acceptance ends the whole program.
    ''' </summary>
    Private Sub Dialog1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            If senderVALLELOR = "Accepter" Then

            Else
                frmMain.ToolStripStatusLabel1.Text = "Installation suspendue."

                MsgBox("Nous vous remercions de l'intérêt porter envers nos produits et services." + vbCr +
                       "Pour obtenir plus d'information, contactez-nous:" + vbCr +
                       "par téléphone au numéro 555-555-0100" + vbCr +
                       "par courriel à l'adresse info@logiciel.example", , "Aurevoir et à la prochaine!")

                End

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

    Private Sub Dialog1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' This is cleared on each load so an acceptance from an earlier showing is not carried
            ' over.
            senderVALLELOR = Nothing
            Dim strLink2 As String = "https://www.logiciel.example/fr/licensing/license.html"
            WebBrowser1.Show()
            WebBrowser1.Navigate(New System.Uri(strLink2))
            WebBrowser1.Url = New System.Uri(strLink2)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

#End Region

#Region "SUBROUTINES_EVENTS_FORMS_CONTROLS"

    Private Sub Refuser_Button_Click(sender As Object, e As EventArgs) Handles Refuser_Button.Click
        Try
            frmMain.ToolStripStatusLabel1.Text = "Installation suspendue."

            ' After this message, End stops the process at once, so nothing after it runs.
            MsgBox("Nous vous remercions de l'intérêt porter envers nos produits et services." + vbCr +
                   "Pour obtenir plus d'information, contactez-nous:" + vbCr +
                   "par téléphone au numéro 555-555-0100" + vbCr +
                   "par courriel à l'adresse info@logiciel.example", , "Aurevoir et à la prochaine!")

            End

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

    Private Sub Imprimer_Button_Click(sender As Object, e As EventArgs) Handles Imprimer_Button.Click
        Try
            ' This prints the loaded page directly, without a print dialog.
            Me.WebBrowser1.Print()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try
    End Sub

    Private Sub Accepter_Button_Click(sender As Object, e As EventArgs) Handles Accepter_Button.Click
        Try
            ' This must be set before Me.Close(), because Close raises FormClosed at once, and
            ' that handler ends the program unless this value is "Accepter".
            senderVALLELOR = "Accepter"
            frmMain.ToolStripStatusLabel1.Text = "Sélection de l'emplacement pour l'installation."

            Me.Close()
            Dialog2.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try
    End Sub

#End Region

End Class
