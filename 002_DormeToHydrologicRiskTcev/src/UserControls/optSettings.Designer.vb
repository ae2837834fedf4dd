Namespace UserControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class optSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ResetButton = New System.Windows.Forms.Button()
        Me.ApproximationGroup = New System.Windows.Forms.GroupBox()
        Me.ApproximationTextBox = New System.Windows.Forms.TextBox()
        Me.ApproximationTrackBar = New System.Windows.Forms.TrackBar()
        Me.IterationsGroup = New System.Windows.Forms.GroupBox()
        Me.IterationsUpDown = New System.Windows.Forms.NumericUpDown()
        Me.IterationsTrackBar = New System.Windows.Forms.TrackBar()
        Me.MainLayoutPanel.SuspendLayout()
        Me.ApproximationGroup.SuspendLayout()
        CType(Me.ApproximationTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IterationsGroup.SuspendLayout()
        CType(Me.IterationsUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IterationsTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayoutPanel
        '
        Me.MainLayoutPanel.ColumnCount = 1
        Me.MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayoutPanel.Controls.Add(Me.ResetButton, 0, 2)
        Me.MainLayoutPanel.Controls.Add(Me.ApproximationGroup, 0, 0)
        Me.MainLayoutPanel.Controls.Add(Me.IterationsGroup, 0, 1)
        Me.MainLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.MainLayoutPanel.MinimumSize = New System.Drawing.Size(310, 344)
        Me.MainLayoutPanel.Name = "TableLayoutPanel1"
        Me.MainLayoutPanel.RowCount = 3
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 35.0!))
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 65.0!))
        Me.MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayoutPanel.Size = New System.Drawing.Size(323, 355)
        Me.MainLayoutPanel.TabIndex = 0
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.MainLayoutPanel.SetColumnSpan(Me.ResetButton, 2)
        Me.ResetButton.Location = New System.Drawing.Point(3, 328)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(136, 23)
        Me.ResetButton.TabIndex = 18
        Me.ResetButton.Text = "Reset Settings"
        Me.ResetButton.UseVisualStyleBackColor = True
        '
        'ApproximationGroup
        '
        Me.ApproximationGroup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ApproximationGroup.Controls.Add(Me.ApproximationTextBox)
        Me.ApproximationGroup.Controls.Add(Me.ApproximationTrackBar)
        Me.ApproximationGroup.Location = New System.Drawing.Point(3, 14)
        Me.ApproximationGroup.Name = "GroupBox1"
        Me.ApproximationGroup.Size = New System.Drawing.Size(249, 84)
        Me.ApproximationGroup.TabIndex = 19
        Me.ApproximationGroup.TabStop = False
        Me.ApproximationGroup.Text = "Approximation"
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
        'IterationsGroup
        '
        Me.IterationsGroup.Controls.Add(Me.IterationsUpDown)
        Me.IterationsGroup.Controls.Add(Me.IterationsTrackBar)
        Me.IterationsGroup.Location = New System.Drawing.Point(3, 116)
        Me.IterationsGroup.Name = "GroupBox2"
        Me.IterationsGroup.Size = New System.Drawing.Size(249, 84)
        Me.IterationsGroup.TabIndex = 20
        Me.IterationsGroup.TabStop = False
        Me.IterationsGroup.Text = "Iterations"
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
        'optSettings
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.MainLayoutPanel)
        Me.Name = "optSettings"
        Me.Size = New System.Drawing.Size(323, 355)
        Me.MinimumSize = New System.Drawing.Size(323, 355)
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.ApproximationGroup.ResumeLayout(False)
        Me.ApproximationGroup.PerformLayout()
        CType(Me.ApproximationTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IterationsGroup.ResumeLayout(False)
        Me.IterationsGroup.PerformLayout()
        CType(Me.IterationsUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IterationsTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents ApproximationGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ApproximationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ApproximationTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents IterationsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents IterationsUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents IterationsTrackBar As System.Windows.Forms.TrackBar

End Class
End Namespace
