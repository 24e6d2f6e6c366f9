Public Class frmMain

#Region "SUBROUTINES_EVENTS_FORMS"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Non modale : Imprimer (DialogResult Cancel) fermerait une licence ouverte par ShowDialog.
            Dialog1.Show()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

#End Region

End Class
