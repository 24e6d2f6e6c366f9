<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Refuser_Button = New System.Windows.Forms.Button()
        Me.Imprimer_Button = New System.Windows.Forms.Button()
        Me.Accepter_Button = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.18182!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.18182!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 18.18182!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.45454!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.Refuser_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Imprimer_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Accepter_Button, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 534)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1139, 34)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Refuser_Button
        '
        Me.Refuser_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Refuser_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Refuser_Button.Location = New System.Drawing.Point(70, 5)
        Me.Refuser_Button.Name = "Refuser_Button"
        Me.Refuser_Button.Size = New System.Drawing.Size(67, 23)
        Me.Refuser_Button.TabIndex = 0
        Me.Refuser_Button.TabStop = False
        Me.Refuser_Button.Text = "Refuser"
        '
        'Imprimer_Button
        '
        Me.Imprimer_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Imprimer_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Imprimer_Button.Location = New System.Drawing.Point(241, 5)
        Me.Imprimer_Button.Name = "Imprimer_Button"
        Me.Imprimer_Button.Size = New System.Drawing.Size(137, 23)
        Me.Imprimer_Button.TabIndex = 1
        Me.Imprimer_Button.TabStop = False
        Me.Imprimer_Button.Text = "Imprimer"
        '
        'Accepter_Button
        '
        Me.Accepter_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Accepter_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Accepter_Button.Location = New System.Drawing.Point(482, 5)
        Me.Accepter_Button.Name = "Accepter_Button"
        Me.Accepter_Button.Size = New System.Drawing.Size(67, 23)
        Me.Accepter_Button.TabIndex = 2
        Me.Accepter_Button.Text = "Accepter"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(1139, 534)
        Me.WebBrowser1.TabIndex = 1
        Me.WebBrowser1.TabStop = False
        '
        'Dialog1
        '
        Me.AcceptButton = Me.Refuser_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.Imprimer_Button
        Me.ClientSize = New System.Drawing.Size(1139, 568)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Dialog1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License d'utilisation"
        Me.TopMost = True
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Refuser_Button As System.Windows.Forms.Button
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents Imprimer_Button As System.Windows.Forms.Button
    Friend WithEvents Accepter_Button As System.Windows.Forms.Button
End Class
