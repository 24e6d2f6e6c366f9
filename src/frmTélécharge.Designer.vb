<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTélécharge
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtFilesToDownload = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtFilesToDownload
        '
        Me.txtFilesToDownload.Location = New System.Drawing.Point(12, 12)
        Me.txtFilesToDownload.Multiline = True
        Me.txtFilesToDownload.Name = "txtFilesToDownload"
        Me.txtFilesToDownload.Size = New System.Drawing.Size(460, 150)
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(12, 170)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(100, 23)
        Me.btnStart.Text = "Télécharger"
        '
        'frmTélécharge
        '
        Me.ClientSize = New System.Drawing.Size(484, 205)
        Me.Controls.Add(Me.txtFilesToDownload)
        Me.Controls.Add(Me.btnStart)
        Me.Name = "frmTélécharge"
        Me.Text = "Téléchargement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFilesToDownload As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
End Class
