Namespace UserControls
<Global.System.Runtime.InteropServices.ComVisible(False)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calcoli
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
        Me.components = New System.ComponentModel.Container()
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.ReturnPeriodBox = New System.Windows.Forms.TextBox()
        Me.ValueBox = New System.Windows.Forms.TextBox()
        Me.WarningLabel = New System.Windows.Forms.Label()
        Me.ComputeTButton = New System.Windows.Forms.Button()
        Me.InputErrors = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ComputeXButton = New System.Windows.Forms.Button()
        Me.DecimalsTButton = New System.Windows.Forms.Button()
        Me.DecimalsXButton = New System.Windows.Forms.Button()
        Me.ReturnCaptionLabel = New System.Windows.Forms.Label()
        Me.GrowthCaptionLabel = New System.Windows.Forms.Label()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.EstimateTypeLabel = New System.Windows.Forms.Label()
        Me.GrowthTitleLabel = New System.Windows.Forms.Label()
        Me.GrowthTLabel = New System.Windows.Forms.Label()
        Me.GrowthKTLabel = New System.Windows.Forms.Label()
        Me.GrowthTBox = New System.Windows.Forms.TextBox()
        Me.GrowthKTBox = New System.Windows.Forms.TextBox()
        Me.GrowthTButton = New System.Windows.Forms.Button()
        Me.GrowthKTButton = New System.Windows.Forms.Button()
        Me.DecimalsT2Button = New System.Windows.Forms.Button()
        Me.DecimalsKTButton = New System.Windows.Forms.Button()
        Me.GrowthCurvePanel = New System.Windows.Forms.Panel()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.CdfPanel = New System.Windows.Forms.Panel()
        Me.TableButton = New System.Windows.Forms.Button()
        Me.Tips = New System.Windows.Forms.ToolTip(Me.components)
        Me.HelpInfo = New System.Windows.Forms.HelpProvider()
        Me.MainLayout.SuspendLayout()
        CType(Me.InputErrors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 5
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.MainLayout.Controls.Add(Me.CdfPanel, 0, 4)
        Me.MainLayout.Controls.Add(Me.HeaderPanel, 0, 0)
        Me.MainLayout.Controls.Add(Me.EstimateTypeLabel, 0, 1)
        Me.MainLayout.Controls.Add(Me.GrowthCurvePanel, 0, 8)
        Me.MainLayout.Controls.Add(Me.ReturnPeriodBox, 1, 2)
        Me.MainLayout.Controls.Add(Me.ComputeTButton, 3, 2)
        Me.MainLayout.Controls.Add(Me.DecimalsTButton, 2, 2)
        Me.MainLayout.Controls.Add(Me.ValueBox, 1, 3)
        Me.MainLayout.Controls.Add(Me.ComputeXButton, 3, 3)
        Me.MainLayout.Controls.Add(Me.DecimalsXButton, 2, 3)
        Me.MainLayout.Controls.Add(Me.ReturnCaptionLabel, 0, 2)
        Me.MainLayout.Controls.Add(Me.GrowthCaptionLabel, 0, 3)
        Me.MainLayout.Controls.Add(Me.GrowthTBox, 1, 6)
        Me.MainLayout.Controls.Add(Me.GrowthKTBox, 1, 7)
        Me.MainLayout.Controls.Add(Me.GrowthTButton, 3, 6)
        Me.MainLayout.Controls.Add(Me.GrowthKTButton, 3, 7)
        Me.MainLayout.Controls.Add(Me.DecimalsT2Button, 2, 6)
        Me.MainLayout.Controls.Add(Me.DecimalsKTButton, 2, 7)
        Me.MainLayout.Controls.Add(Me.GrowthTLabel, 0, 6)
        Me.MainLayout.Controls.Add(Me.GrowthKTLabel, 0, 7)
        Me.MainLayout.Controls.Add(Me.GrowthTitleLabel, 0, 5)
        Me.MainLayout.Controls.Add(Me.TableButton, 3, 0)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 10
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.MainLayout.Size = New System.Drawing.Size(547, 376)
        Me.MainLayout.TabIndex = 0
        '
        'ReturnPeriodBox
        '
        Me.ReturnPeriodBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ReturnPeriodBox.Location = New System.Drawing.Point(157, 96)
        Me.ReturnPeriodBox.Name = "ReturnPeriodBox"
        Me.ReturnPeriodBox.Size = New System.Drawing.Size(80, 20)
        Me.ReturnPeriodBox.TabIndex = 0
        Me.ReturnPeriodBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ValueBox
        '
        Me.ValueBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ValueBox.Location = New System.Drawing.Point(157, 126)
        Me.ValueBox.Name = "ValueBox"
        Me.ValueBox.Size = New System.Drawing.Size(80, 20)
        Me.ValueBox.TabIndex = 0
        Me.ValueBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'WarningLabel
        '
        Me.WarningLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.WarningLabel.AutoSize = True
        Me.WarningLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WarningLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.WarningLabel.Location = New System.Drawing.Point(57, 15)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(73, 24)
        Me.WarningLabel.TabIndex = 1
        Me.WarningLabel.Text = "Calcoli"
        '
        'ComputeTButton
        '
        Me.ComputeTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComputeTButton.Location = New System.Drawing.Point(273, 94)
        Me.ComputeTButton.Name = "ComputeTButton"
        Me.ComputeTButton.Size = New System.Drawing.Size(71, 23)
        Me.ComputeTButton.TabIndex = 3
        Me.ComputeTButton.Text = "Frattile"
        Me.Tips.SetToolTip(Me.ComputeTButton, "Calcolo Valore")
        Me.ComputeTButton.UseVisualStyleBackColor = True
        '
        'InputErrors
        '
        Me.InputErrors.ContainerControl = Me
        '
        'ComputeXButton
        '
        Me.ComputeXButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComputeXButton.Location = New System.Drawing.Point(273, 124)
        Me.ComputeXButton.Name = "ComputeXButton"
        Me.ComputeXButton.Size = New System.Drawing.Size(71, 23)
        Me.ComputeXButton.TabIndex = 3
        Me.ComputeXButton.Text = "Frattile"
        Me.Tips.SetToolTip(Me.ComputeXButton, "Calcolo Periodo di Ritorno")
        Me.ComputeXButton.UseVisualStyleBackColor = True
        '
        'DecimalsTButton
        '
        Me.DecimalsTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecimalsTButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecimalsTButton.Location = New System.Drawing.Point(241, 96)
        Me.DecimalsTButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecimalsTButton.Name = "DecimalsTButton"
        Me.DecimalsTButton.Size = New System.Drawing.Size(28, 19)
        Me.DecimalsTButton.TabIndex = 8
        Me.DecimalsTButton.Text = "[...]"
        Me.Tips.SetToolTip(Me.DecimalsTButton, "Decimali")
        Me.DecimalsTButton.UseVisualStyleBackColor = True
        '
        'DecimalsXButton
        '
        Me.DecimalsXButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecimalsXButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecimalsXButton.Location = New System.Drawing.Point(241, 126)
        Me.DecimalsXButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecimalsXButton.Name = "DecimalsXButton"
        Me.DecimalsXButton.Size = New System.Drawing.Size(28, 19)
        Me.DecimalsXButton.TabIndex = 8
        Me.DecimalsXButton.Text = "[...]"
        Me.Tips.SetToolTip(Me.DecimalsXButton, "Decimali")
        Me.DecimalsXButton.UseVisualStyleBackColor = True
        '
        'ReturnCaptionLabel
        '
        Me.ReturnCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ReturnCaptionLabel.AutoSize = True
        Me.ReturnCaptionLabel.Location = New System.Drawing.Point(3, 99)
        Me.ReturnCaptionLabel.Name = "ReturnCaptionLabel"
        Me.ReturnCaptionLabel.Size = New System.Drawing.Size(99, 13)
        Me.ReturnCaptionLabel.TabIndex = 9
        Me.ReturnCaptionLabel.Text = "Tempo di ritorno (anni):"
        '
        'GrowthCaptionLabel
        '
        Me.GrowthCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrowthCaptionLabel.AutoSize = True
        Me.GrowthCaptionLabel.Location = New System.Drawing.Point(3, 129)
        Me.GrowthCaptionLabel.Name = "GrowthCaptionLabel"
        Me.GrowthCaptionLabel.Size = New System.Drawing.Size(63, 13)
        Me.GrowthCaptionLabel.TabIndex = 9
        Me.GrowthCaptionLabel.Text = "Valore di probabilità:"
        '
        'LogoPicture
        '
        Me.LogoPicture.Image = My.Resources.Resources.Bitmap08
        Me.LogoPicture.Location = New System.Drawing.Point(3, 3)
        Me.LogoPicture.Name = "LogoPicture"
        Me.LogoPicture.Size = New System.Drawing.Size(48, 48)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoPicture.TabIndex = 10
        Me.LogoPicture.TabStop = False
        '
        'EstimateTypeLabel
        '
        Me.EstimateTypeLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.EstimateTypeLabel.AutoSize = True
        Me.EstimateTypeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EstimateTypeLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.MainLayout.SetColumnSpan(Me.EstimateTypeLabel, 5)
        Me.EstimateTypeLabel.Location = New System.Drawing.Point(3, 69)
        Me.EstimateTypeLabel.Name = "EstimateTypeLabel"
        Me.EstimateTypeLabel.Size = New System.Drawing.Size(94, 13)
        Me.EstimateTypeLabel.TabIndex = 9
        Me.EstimateTypeLabel.Text = "Risultato della stima:"
        '
        'GrowthTitleLabel
        '
        Me.GrowthTitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrowthTitleLabel.AutoSize = True
        Me.GrowthTitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrowthTitleLabel.ForeColor = System.Drawing.Color.MediumBlue
        Me.GrowthTitleLabel.Location = New System.Drawing.Point(3, 219)
        Me.GrowthTitleLabel.Name = "GrowthTitleLabel"
        Me.GrowthTitleLabel.Size = New System.Drawing.Size(107, 13)
        Me.GrowthTitleLabel.TabIndex = 9
        Me.GrowthTitleLabel.Text = "Curva di crescita TCEV "
        '
        'GrowthTLabel
        '
        Me.GrowthTLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrowthTLabel.AutoSize = True
        Me.GrowthTLabel.Location = New System.Drawing.Point(3, 249)
        Me.GrowthTLabel.Name = "GrowthTLabel"
        Me.GrowthTLabel.Size = New System.Drawing.Size(99, 13)
        Me.GrowthTLabel.TabIndex = 9
        Me.GrowthTLabel.Text = "Tempo di ritorno (anni):"
        '
        'GrowthKTLabel
        '
        Me.GrowthKTLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.GrowthKTLabel.AutoSize = True
        Me.GrowthKTLabel.Location = New System.Drawing.Point(3, 279)
        Me.GrowthKTLabel.Name = "GrowthKTLabel"
        Me.GrowthKTLabel.Size = New System.Drawing.Size(114, 13)
        Me.GrowthKTLabel.TabIndex = 9
        Me.GrowthKTLabel.Text = "Fattore di crescita KT:"
        '
        'GrowthTBox
        '
        Me.GrowthTBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.GrowthTBox.Location = New System.Drawing.Point(157, 246)
        Me.GrowthTBox.Name = "GrowthTBox"
        Me.GrowthTBox.Size = New System.Drawing.Size(80, 20)
        Me.GrowthTBox.TabIndex = 0
        Me.GrowthTBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrowthKTBox
        '
        Me.GrowthKTBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.GrowthKTBox.Location = New System.Drawing.Point(157, 276)
        Me.GrowthKTBox.Name = "GrowthKTBox"
        Me.GrowthKTBox.Size = New System.Drawing.Size(80, 20)
        Me.GrowthKTBox.TabIndex = 0
        Me.GrowthKTBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GrowthTButton
        '
        Me.GrowthTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrowthTButton.Location = New System.Drawing.Point(273, 244)
        Me.GrowthTButton.Name = "GrowthTButton"
        Me.GrowthTButton.Size = New System.Drawing.Size(71, 23)
        Me.GrowthTButton.TabIndex = 3
        Me.GrowthTButton.Text = "Frattile"
        Me.Tips.SetToolTip(Me.GrowthTButton, "Calcolo Valore")
        Me.GrowthTButton.UseVisualStyleBackColor = True
        '
        'GrowthKTButton
        '
        Me.GrowthKTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrowthKTButton.Location = New System.Drawing.Point(273, 274)
        Me.GrowthKTButton.Name = "GrowthKTButton"
        Me.GrowthKTButton.Size = New System.Drawing.Size(71, 23)
        Me.GrowthKTButton.TabIndex = 3
        Me.GrowthKTButton.Text = "[...]"
        Me.Tips.SetToolTip(Me.GrowthKTButton, "Decimali")
        Me.GrowthKTButton.UseVisualStyleBackColor = True
        '
        'DecimalsT2Button
        '
        Me.DecimalsT2Button.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecimalsT2Button.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecimalsT2Button.Location = New System.Drawing.Point(241, 246)
        Me.DecimalsT2Button.Margin = New System.Windows.Forms.Padding(1)
        Me.DecimalsT2Button.Name = "DecimalsT2Button"
        Me.DecimalsT2Button.Size = New System.Drawing.Size(28, 19)
        Me.DecimalsT2Button.TabIndex = 8
        Me.DecimalsT2Button.Text = "[...]"
        Me.Tips.SetToolTip(Me.DecimalsT2Button, "Decimali")
        Me.DecimalsT2Button.UseVisualStyleBackColor = True
        '
        'DecimalsKTButton
        '
        Me.DecimalsKTButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecimalsKTButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecimalsKTButton.Location = New System.Drawing.Point(241, 276)
        Me.DecimalsKTButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecimalsKTButton.Name = "DecimalsKTButton"
        Me.DecimalsKTButton.Size = New System.Drawing.Size(28, 19)
        Me.DecimalsKTButton.TabIndex = 8
        Me.DecimalsKTButton.Text = "[...]"
        Me.Tips.SetToolTip(Me.DecimalsKTButton, "Decimali")
        Me.DecimalsKTButton.UseVisualStyleBackColor = True
        '
        'GrowthCurvePanel
        '
        Me.MainLayout.SetColumnSpan(Me.GrowthCurvePanel, 5)
        Me.GrowthCurvePanel.Location = New System.Drawing.Point(3, 304)
        Me.GrowthCurvePanel.Name = "GrowthCurvePanel"
        Me.GrowthCurvePanel.Size = New System.Drawing.Size(541, 54)
        Me.GrowthCurvePanel.TabIndex = 11
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.LogoPicture)
        Me.HeaderPanel.Controls.Add(Me.WarningLabel)
        Me.MainLayout.SetColumnSpan(Me.HeaderPanel, 3)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HeaderPanel.Location = New System.Drawing.Point(3, 3)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(264, 55)
        Me.HeaderPanel.TabIndex = 12
        '
        'CdfPanel
        '
        Me.MainLayout.SetColumnSpan(Me.CdfPanel, 5)
        Me.CdfPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CdfPanel.Location = New System.Drawing.Point(3, 154)
        Me.CdfPanel.Name = "CdfPanel"
        Me.CdfPanel.Size = New System.Drawing.Size(541, 54)
        Me.CdfPanel.TabIndex = 13
        '
        'TableButton
        '
        Me.TableButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainLayout.SetColumnSpan(Me.TableButton, 2)
        Me.TableButton.Image = My.Resources.Resources.Bitmap18
        Me.TableButton.Location = New System.Drawing.Point(403, 3)
        Me.TableButton.Name = "TableButton"
        Me.TableButton.Size = New System.Drawing.Size(141, 35)
        Me.TableButton.TabIndex = 14
        Me.TableButton.Text = "Risultati"
        Me.TableButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TableButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Tips.SetToolTip(Me.TableButton, "Apri tabella dei risultati")
        Me.TableButton.UseVisualStyleBackColor = True
        '
        'HelpInfo
        '
        Me.HelpInfo.SetHelpKeyword(Me, "Frequenze.htm")
        Me.HelpInfo.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpInfo.SetShowHelp(Me, True)
        '
        'Calcoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "Calcoli"
        Me.Size = New System.Drawing.Size(547, 376)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        CType(Me.InputErrors, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderPanel.ResumeLayout(False)
        Me.HeaderPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ReturnPeriodBox As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox As System.Windows.Forms.TextBox
    Friend WithEvents WarningLabel As System.Windows.Forms.Label
    Friend WithEvents ComputeTButton As System.Windows.Forms.Button
    Friend WithEvents InputErrors As System.Windows.Forms.ErrorProvider
    Friend WithEvents ComputeXButton As System.Windows.Forms.Button
    Friend WithEvents DecimalsTButton As System.Windows.Forms.Button
    Friend WithEvents DecimalsXButton As System.Windows.Forms.Button
    Friend WithEvents ReturnCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents GrowthCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents EstimateTypeLabel As System.Windows.Forms.Label
    Friend WithEvents GrowthTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GrowthTLabel As System.Windows.Forms.Label
    Friend WithEvents GrowthKTLabel As System.Windows.Forms.Label
    Friend WithEvents GrowthTBox As System.Windows.Forms.TextBox
    Friend WithEvents GrowthKTBox As System.Windows.Forms.TextBox
    Friend WithEvents GrowthTButton As System.Windows.Forms.Button
    Friend WithEvents GrowthKTButton As System.Windows.Forms.Button
    Friend WithEvents DecimalsT2Button As System.Windows.Forms.Button
    Friend WithEvents DecimalsKTButton As System.Windows.Forms.Button
    Friend WithEvents GrowthCurvePanel As System.Windows.Forms.Panel
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents CdfPanel As System.Windows.Forms.Panel
    Friend WithEvents TableButton As System.Windows.Forms.Button
    Friend WithEvents Tips As System.Windows.Forms.ToolTip
    Friend WithEvents HelpInfo As System.Windows.Forms.HelpProvider

End Class
End Namespace
