Namespace UserControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Runtime.InteropServices.ComVisible(False)> _
Partial Class Avanzamento
    Inherits System.Windows.Forms.UserControl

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
    'Si può modificare nella finestra di progettazione. 
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.FunctionTypeLabel = New System.Windows.Forms.Label()
        Me.FunctionValueLabel = New System.Windows.Forms.Label()
        Me.FailureReasonLabel = New System.Windows.Forms.Label()
        Me.SolutionReachedLabel = New System.Windows.Forms.Label()
        Me.IterationsLabel = New System.Windows.Forms.Label()
        Me.ApproximationLabel = New System.Windows.Forms.Label()
        Me.ValueCaptionLabel = New System.Windows.Forms.Label()
        Me.StatusCaptionLabel = New System.Windows.Forms.Label()
        Me.IterationsCaptionLabel = New System.Windows.Forms.Label()
        Me.ReasonCaptionLabel = New System.Windows.Forms.Label()
        Me.ApproximationCaptionLabel = New System.Windows.Forms.Label()
        Me.ProgressIndicator = New System.Windows.Forms.ProgressBar()
        Me.SolutionCaptionLabel = New System.Windows.Forms.Label()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.TypeCaptionLabel = New System.Windows.Forms.Label()
        Me.StatusPicture = New System.Windows.Forms.PictureBox()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.ButtonPanel = New System.Windows.Forms.Panel()
        Me.SettingsButtonControl = New System.Windows.Forms.Button()
        Me.HelpMessages = New System.Windows.Forms.HelpProvider()
        Me.LayoutPanel.SuspendLayout()
        CType(Me.StatusPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.Controls.Add(Me.TitleLabel, 0, 3)
        Me.LayoutPanel.Controls.Add(Me.FunctionTypeLabel, 1, 3)
        Me.LayoutPanel.Controls.Add(Me.FunctionValueLabel, 1, 8)
        Me.LayoutPanel.Controls.Add(Me.FailureReasonLabel, 1, 7)
        Me.LayoutPanel.Controls.Add(Me.SolutionReachedLabel, 1, 6)
        Me.LayoutPanel.Controls.Add(Me.IterationsLabel, 1, 5)
        Me.LayoutPanel.Controls.Add(Me.ApproximationLabel, 1, 4)
        Me.LayoutPanel.Controls.Add(Me.ValueCaptionLabel, 0, 8)
        Me.LayoutPanel.Controls.Add(Me.StatusCaptionLabel, 0, 7)
        Me.LayoutPanel.Controls.Add(Me.IterationsCaptionLabel, 0, 6)
        Me.LayoutPanel.Controls.Add(Me.ReasonCaptionLabel, 0, 5)
        Me.LayoutPanel.Controls.Add(Me.ApproximationCaptionLabel, 0, 4)
        Me.LayoutPanel.Controls.Add(Me.ProgressIndicator, 0, 11)
        Me.LayoutPanel.Controls.Add(Me.SolutionCaptionLabel, 0, 9)
        Me.LayoutPanel.Controls.Add(Me.MessageLabel, 1, 9)
        Me.LayoutPanel.Controls.Add(Me.TypeCaptionLabel, 0, 1)
        Me.LayoutPanel.Controls.Add(Me.StatusPicture, 1, 1)
        Me.LayoutPanel.Controls.Add(Me.ButtonPanel, 0, 0)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Location = New System.Drawing.Point(0, 0)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 12
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.LayoutPanel.Size = New System.Drawing.Size(390, 300)
        Me.LayoutPanel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(3, 91)
        Me.TitleLabel.Name = "Label1"
        Me.TitleLabel.Size = New System.Drawing.Size(71, 13)
        Me.TitleLabel.TabIndex = 7
        Me.TitleLabel.Text = "Tipo Funzione"
        '
        'FunctionTypeLabel
        '
        Me.FunctionTypeLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.FunctionTypeLabel.AutoSize = True
        Me.FunctionTypeLabel.Location = New System.Drawing.Point(377, 91)
        Me.FunctionTypeLabel.Name = "TipoFunzioneLabel"
        Me.FunctionTypeLabel.Size = New System.Drawing.Size(10, 13)
        Me.FunctionTypeLabel.TabIndex = 13
        Me.FunctionTypeLabel.Text = ""
        Me.FunctionTypeLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FunctionValueLabel
        '
        Me.FunctionValueLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.FunctionValueLabel.AutoSize = True
        Me.FunctionValueLabel.Location = New System.Drawing.Point(377, 181)
        Me.FunctionValueLabel.Name = "ValFunzioneLabel"
        Me.FunctionValueLabel.Size = New System.Drawing.Size(10, 13)
        Me.FunctionValueLabel.TabIndex = 12
        Me.FunctionValueLabel.Text = ""
        Me.FunctionValueLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'FailureReasonLabel
        '
        Me.FailureReasonLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.FailureReasonLabel.AutoSize = True
        Me.FailureReasonLabel.Location = New System.Drawing.Point(377, 163)
        Me.FailureReasonLabel.Name = "MotivoFallLabel"
        Me.FailureReasonLabel.Size = New System.Drawing.Size(10, 13)
        Me.FailureReasonLabel.TabIndex = 11
        Me.FailureReasonLabel.Text = ""
        Me.FailureReasonLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SolutionReachedLabel
        '
        Me.SolutionReachedLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.SolutionReachedLabel.AutoSize = True
        Me.SolutionReachedLabel.Location = New System.Drawing.Point(377, 145)
        Me.SolutionReachedLabel.Name = "SolRaggiuntaLabel"
        Me.SolutionReachedLabel.Size = New System.Drawing.Size(10, 13)
        Me.SolutionReachedLabel.TabIndex = 10
        Me.SolutionReachedLabel.Text = ""
        Me.SolutionReachedLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'IterationsLabel
        '
        Me.IterationsLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.IterationsLabel.AutoSize = True
        Me.IterationsLabel.Location = New System.Drawing.Point(377, 127)
        Me.IterationsLabel.Name = "IterazioniLabel"
        Me.IterationsLabel.Size = New System.Drawing.Size(10, 13)
        Me.IterationsLabel.TabIndex = 15
        Me.IterationsLabel.Text = ""
        Me.IterationsLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ApproximationLabel
        '
        Me.ApproximationLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ApproximationLabel.AutoSize = True
        Me.ApproximationLabel.Location = New System.Drawing.Point(377, 109)
        Me.ApproximationLabel.Name = "ApproxLabel"
        Me.ApproximationLabel.Size = New System.Drawing.Size(10, 13)
        Me.ApproximationLabel.TabIndex = 14
        Me.ApproximationLabel.Text = ""
        Me.ApproximationLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'ValueCaptionLabel
        '
        Me.ValueCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ValueCaptionLabel.AutoSize = True
        Me.ValueCaptionLabel.Location = New System.Drawing.Point(3, 181)
        Me.ValueCaptionLabel.Name = "Label6"
        Me.ValueCaptionLabel.Size = New System.Drawing.Size(80, 13)
        Me.ValueCaptionLabel.TabIndex = 6
        Me.ValueCaptionLabel.Text = "Val. Fun."
        '
        'StatusCaptionLabel
        '
        Me.StatusCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StatusCaptionLabel.AutoSize = True
        Me.StatusCaptionLabel.Location = New System.Drawing.Point(3, 163)
        Me.StatusCaptionLabel.Name = "Label5"
        Me.StatusCaptionLabel.Size = New System.Drawing.Size(95, 13)
        Me.StatusCaptionLabel.TabIndex = 5
        Me.StatusCaptionLabel.Text = "Motivo Fallimento"
        '
        'IterationsCaptionLabel
        '
        Me.IterationsCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.IterationsCaptionLabel.AutoSize = True
        Me.IterationsCaptionLabel.Location = New System.Drawing.Point(3, 145)
        Me.IterationsCaptionLabel.Name = "Label4"
        Me.IterationsCaptionLabel.Size = New System.Drawing.Size(100, 13)
        Me.IterationsCaptionLabel.TabIndex = 4
        Me.IterationsCaptionLabel.Text = "Sol. Raggiunta"
        '
        'ReasonCaptionLabel
        '
        Me.ReasonCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ReasonCaptionLabel.AutoSize = True
        Me.ReasonCaptionLabel.Location = New System.Drawing.Point(3, 127)
        Me.ReasonCaptionLabel.Name = "Label3"
        Me.ReasonCaptionLabel.Size = New System.Drawing.Size(49, 13)
        Me.ReasonCaptionLabel.TabIndex = 9
        Me.ReasonCaptionLabel.Text = "Iterazioni"
        '
        'ApproximationCaptionLabel
        '
        Me.ApproximationCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ApproximationCaptionLabel.AutoSize = True
        Me.ApproximationCaptionLabel.Location = New System.Drawing.Point(3, 109)
        Me.ApproximationCaptionLabel.Name = "Label2"
        Me.ApproximationCaptionLabel.Size = New System.Drawing.Size(86, 13)
        Me.ApproximationCaptionLabel.TabIndex = 8
        Me.ApproximationCaptionLabel.Text = "Precisione"
        '
        'ProgressIndicator
        '
        Me.LayoutPanel.SetColumnSpan(Me.ProgressIndicator, 2)
        Me.ProgressIndicator.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressIndicator.Location = New System.Drawing.Point(3, 274)
        Me.ProgressIndicator.Name = "ProgressBar1"
        Me.ProgressIndicator.Size = New System.Drawing.Size(384, 23)
        Me.ProgressIndicator.TabIndex = 16
        '
        'SolutionCaptionLabel
        '
        Me.SolutionCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SolutionCaptionLabel.AutoSize = True
        Me.SolutionCaptionLabel.Location = New System.Drawing.Point(3, 225)
        Me.SolutionCaptionLabel.Name = "Label7"
        Me.SolutionCaptionLabel.Size = New System.Drawing.Size(58, 13)
        Me.SolutionCaptionLabel.TabIndex = 6
        Me.SolutionCaptionLabel.Text = ""
        '
        'MessageLabel
        '
        Me.MessageLabel.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MessageLabel.AutoSize = True
        Me.MessageLabel.Location = New System.Drawing.Point(377, 225)
        Me.MessageLabel.Name = "MessaggioLabel"
        Me.MessageLabel.Size = New System.Drawing.Size(10, 13)
        Me.MessageLabel.TabIndex = 12
        Me.MessageLabel.Text = ""
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TypeCaptionLabel
        '
        Me.TypeCaptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TypeCaptionLabel.AutoSize = True
        Me.TypeCaptionLabel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TypeCaptionLabel.Location = New System.Drawing.Point(3, 63)
        Me.TypeCaptionLabel.Name = "Label0"
        Me.TypeCaptionLabel.Size = New System.Drawing.Size(44, 16)
        Me.TypeCaptionLabel.TabIndex = 7
        Me.TypeCaptionLabel.Text = ""
        '
        'StatusPicture
        '
        Me.StatusPicture.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.StatusPicture.Location = New System.Drawing.Point(287, 62)
        Me.StatusPicture.Name = "StatoPictureBox"
        Me.StatusPicture.Size = New System.Drawing.Size(100, 19)
        Me.StatusPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.StatusPicture.TabIndex = 17
        Me.StatusPicture.TabStop = False
        '
        'ValueLabel
        '
        Me.ValueLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValueLabel.ForeColor = System.Drawing.Color.Firebrick
        Me.ValueLabel.Location = New System.Drawing.Point(3, 13)
        Me.ValueLabel.Name = "Label8"
        Me.ValueLabel.Size = New System.Drawing.Size(183, 24)
        Me.ValueLabel.TabIndex = 7
        Me.ValueLabel.Text = "Stato Soluzione"
        '
        'ButtonPanel
        '
        Me.LayoutPanel.SetColumnSpan(Me.ButtonPanel, 2)
        Me.ButtonPanel.Controls.Add(Me.SettingsButtonControl)
        Me.ButtonPanel.Controls.Add(Me.ValueLabel)
        Me.ButtonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonPanel.Location = New System.Drawing.Point(3, 3)
        Me.ButtonPanel.Name = "Panel1"
        Me.ButtonPanel.Size = New System.Drawing.Size(384, 53)
        Me.ButtonPanel.TabIndex = 19
        '
        'SettingsButtonControl
        '
        Me.SettingsButtonControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsButtonControl.Image = My.Resources.Resources.Bitmap14
        Me.SettingsButtonControl.Location = New System.Drawing.Point(276, 3)
        Me.SettingsButtonControl.Name = "SettingsButton"
        Me.SettingsButtonControl.Size = New System.Drawing.Size(105, 35)
        Me.SettingsButtonControl.TabIndex = 15
        Me.SettingsButtonControl.Text = "Settings"
        Me.SettingsButtonControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SettingsButtonControl.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.SettingsButtonControl.UseVisualStyleBackColor = True
        '
        'HelpMessages
        '
        Me.HelpMessages.SetHelpKeyword(Me, "Advance.htm")
        Me.HelpMessages.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.HelpMessages.SetShowHelp(Me, True)
        '
        'Avanzamento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutPanel)
        Me.MinimumSize = New System.Drawing.Size(390, 300)
        Me.Name = "Avanzamento"
        Me.Size = New System.Drawing.Size(390, 300)
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        CType(Me.StatusPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonPanel.ResumeLayout(False)
        Me.ButtonPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents FunctionTypeLabel As System.Windows.Forms.Label
    Friend WithEvents FunctionValueLabel As System.Windows.Forms.Label
    Friend WithEvents FailureReasonLabel As System.Windows.Forms.Label
    Friend WithEvents SolutionReachedLabel As System.Windows.Forms.Label
    Friend WithEvents IterationsLabel As System.Windows.Forms.Label
    Friend WithEvents ApproximationLabel As System.Windows.Forms.Label
    Friend WithEvents ValueCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StatusCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents IterationsCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ReasonCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ApproximationCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressIndicator As System.Windows.Forms.ProgressBar
    Friend WithEvents SolutionCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents TypeCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents StatusPicture As System.Windows.Forms.PictureBox
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsButtonControl As System.Windows.Forms.Button
    Friend WithEvents HelpMessages As System.Windows.Forms.HelpProvider

End Class
End Namespace
