Namespace Dialogs
<Global.System.Runtime.InteropServices.ComVisibleAttribute(False)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.DefaultButton = New System.Windows.Forms.Button()
        Me.ApproximationTextBox = New System.Windows.Forms.TextBox()
        Me.ApproximationTrackBar = New System.Windows.Forms.TrackBar()
        Me.IterationsUpDown = New System.Windows.Forms.NumericUpDown()
        Me.IterationsTrackBar = New System.Windows.Forms.TrackBar()
        Me.ApproximationGroup = New System.Windows.Forms.GroupBox()
        Me.IterationsGroup = New System.Windows.Forms.GroupBox()
        Me.Help = New System.Windows.Forms.HelpProvider()
        Me.LayoutPanel.SuspendLayout()
        CType(Me.ApproximationTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IterationsUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IterationsTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ApproximationGroup.SuspendLayout()
        Me.IterationsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutPanel
        '
        Me.LayoutPanel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.Controls.Add(Me.CancelButton, 1, 1)
        Me.LayoutPanel.Controls.Add(Me.OkButton, 1, 0)
        Me.LayoutPanel.Controls.Add(Me.DefaultButton, 0, 0)
        Me.LayoutPanel.Location = New System.Drawing.Point(66, 195)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 2
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(187, 57)
        Me.LayoutPanel.TabIndex = 0
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(96, 31)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(88, 23)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "&Cancel"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.Location = New System.Drawing.Point(96, 3)
        Me.OkButton.Name = "OK_Button"
        Me.OkButton.Size = New System.Drawing.Size(88, 22)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&OK"
        '
        'DefaultButton
        '
        Me.DefaultButton.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DefaultButton.Location = New System.Drawing.Point(3, 3)
        Me.DefaultButton.Name = "DefaultButton"
        Me.LayoutPanel.SetRowSpan(Me.DefaultButton, 2)
        Me.DefaultButton.Size = New System.Drawing.Size(87, 51)
        Me.DefaultButton.TabIndex = 5
        Me.DefaultButton.Text = "&Default"
        Me.DefaultButton.UseVisualStyleBackColor = True
        '
        'ApproximationTextBox
        '
        Me.ApproximationTextBox.Location = New System.Drawing.Point(14, 33)
        Me.ApproximationTextBox.Name = "ApprossimazioneTextBox"
        Me.ApproximationTextBox.Size = New System.Drawing.Size(100, 20)
        Me.ApproximationTextBox.TabIndex = 2
        Me.ApproximationTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ApproximationTrackBar
        '
        Me.ApproximationTrackBar.LargeChange = 2
        Me.ApproximationTrackBar.Location = New System.Drawing.Point(120, 22)
        Me.ApproximationTrackBar.Minimum = 2
        Me.ApproximationTrackBar.Name = "ApprossimazioneTrackBar"
        Me.ApproximationTrackBar.Size = New System.Drawing.Size(122, 45)
        Me.ApproximationTrackBar.TabIndex = 3
        Me.ApproximationTrackBar.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.ApproximationTrackBar.Value = 2
        '
        'IterationsUpDown
        '
        Me.IterationsUpDown.Increment = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.IterationsUpDown.Location = New System.Drawing.Point(14, 35)
        Me.IterationsUpDown.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.IterationsUpDown.Minimum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.IterationsUpDown.Name = "IterazioniNumericUpDown"
        Me.IterationsUpDown.Size = New System.Drawing.Size(100, 20)
        Me.IterationsUpDown.TabIndex = 4
        Me.IterationsUpDown.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.IterationsUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'IterationsTrackBar
        '
        Me.IterationsTrackBar.LargeChange = 10000
        Me.IterationsTrackBar.Location = New System.Drawing.Point(120, 23)
        Me.IterationsTrackBar.Maximum = 100000
        Me.IterationsTrackBar.Minimum = 1000
        Me.IterationsTrackBar.Name = "IterazioniTrackBar"
        Me.IterationsTrackBar.Size = New System.Drawing.Size(122, 45)
        Me.IterationsTrackBar.SmallChange = 5000
        Me.IterationsTrackBar.TabIndex = 3
        Me.IterationsTrackBar.TickFrequency = 10000
        Me.IterationsTrackBar.TickStyle = System.Windows.Forms.TickStyle.Both
        Me.IterationsTrackBar.Value = 1000
        '
        'ApproximationGroup
        '
        Me.ApproximationGroup.Controls.Add(Me.ApproximationTextBox)
        Me.ApproximationGroup.Controls.Add(Me.ApproximationTrackBar)
        Me.ApproximationGroup.Location = New System.Drawing.Point(4, 12)
        Me.ApproximationGroup.Name = "GroupBox1"
        Me.ApproximationGroup.Size = New System.Drawing.Size(249, 84)
        Me.ApproximationGroup.TabIndex = 6
        Me.ApproximationGroup.TabStop = False
        Me.ApproximationGroup.Text = "Approximation"
        '
        'IterationsGroup
        '
        Me.IterationsGroup.Controls.Add(Me.IterationsUpDown)
        Me.IterationsGroup.Controls.Add(Me.IterationsTrackBar)
        Me.IterationsGroup.Location = New System.Drawing.Point(4, 105)
        Me.IterationsGroup.Name = "GroupBox2"
        Me.IterationsGroup.Size = New System.Drawing.Size(249, 84)
        Me.IterationsGroup.TabIndex = 7
        Me.IterationsGroup.TabStop = False
        Me.IterationsGroup.Text = "Maximum number of iterations"
        '
        'Settings
        '
        Me.AcceptButton = Me.OkButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(263, 258)
        Me.Controls.Add(Me.IterationsGroup)
        Me.Controls.Add(Me.ApproximationGroup)
        Me.Controls.Add(Me.LayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Help.SetHelpKeyword(Me, "Manuale\Impostazioni.htm")
        Me.Help.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.Help.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.LayoutPanel.ResumeLayout(False)
        CType(Me.ApproximationTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IterationsUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IterationsTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ApproximationGroup.ResumeLayout(False)
        Me.ApproximationGroup.PerformLayout()
        Me.IterationsGroup.ResumeLayout(False)
        Me.IterationsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents ApproximationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApproximationTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents IterationsUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IterationsTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents DefaultButton As System.Windows.Forms.Button
    Friend WithEvents ApproximationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IterationsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Help As System.Windows.Forms.HelpProvider

End Class
End Namespace
