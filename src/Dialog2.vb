''' <summary>
''' Lets the user choose where to install: on load the combo box is filled with every drive name,
''' and OK stores the box's text, typed or picked, as the global install root, runs the
''' installation, then closes. Any error shows in a message box and leaves the dialog open.
''' </summary>
Public Class Dialog2

#Region "SUBROUTINES_EVENTS_FORMS"

    Private Sub Dialog2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            For Each lecteur In My.Computer.FileSystem.Drives
                ComboBox1.Items.Add(lecteur.Name)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

#End Region

#Region "SUBROUTINES_EVENTS_FORMS_CONTROLS"

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Try
            ' Le lecteur ou le dossier choisi reçoit le répertoire VALLELOR.
            lecteurParDéfautVALLELOR = ComboBox1.Text
            TAGI.Classes.Installation.installe()

            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message, Text)

        End Try

    End Sub

#End Region

End Class
