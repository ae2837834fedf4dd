Namespace Dialogs
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Decimali
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DecimalsLabel = New System.Windows.Forms.Label()
        Me.DecimalsUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PreviewLabel = New System.Windows.Forms.Label()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.CancelButton = New System.Windows.Forms.Button()
        CType(Me.DecimalsUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DecimalsLabel
        '
        Me.DecimalsLabel.AutoSize = True
        Me.DecimalsLabel.Location = New System.Drawing.Point(12, 16)
        Me.DecimalsLabel.Name = "DecimalsLabel"
        Me.DecimalsLabel.Text = "Cifre decimali:"
        '
        'DecimalsUpDown
        '
        Me.DecimalsUpDown.Location = New System.Drawing.Point(110, 12)
        Me.DecimalsUpDown.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.DecimalsUpDown.Name = "DecimalsUpDown"
        Me.DecimalsUpDown.Size = New System.Drawing.Size(60, 20)
        Me.DecimalsUpDown.TabIndex = 0
        '
        'PreviewLabel
        '
        Me.PreviewLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PreviewLabel.Location = New System.Drawing.Point(12, 44)
        Me.PreviewLabel.Name = "PreviewLabel"
        Me.PreviewLabel.Size = New System.Drawing.Size(248, 20)
        Me.PreviewLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OkButton
        '
        Me.OkButton.Location = New System.Drawing.Point(104, 76)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 23)
        Me.OkButton.TabIndex = 1
        Me.OkButton.Text = "&OK"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(185, 76)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(75, 23)
        Me.CancelButton.TabIndex = 2
        Me.CancelButton.Text = "&Annulla"
        '
        'Decimali
        '
        Me.AcceptButton = Me.OkButton
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(272, 111)
        Me.Controls.Add(Me.DecimalsLabel)
        Me.Controls.Add(Me.DecimalsUpDown)
        Me.Controls.Add(Me.PreviewLabel)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.CancelButton)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Decimali"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Cifre decimali"
        CType(Me.DecimalsUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents DecimalsLabel As System.Windows.Forms.Label
    Friend WithEvents DecimalsUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
End Class
End Namespace
