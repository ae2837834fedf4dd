Namespace UserControls
    Partial Public Class TcevUser
        Inherits UserControl

#Region "Private Methods"

        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
            Me._components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TcevUser))
            Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
            Me.MainSplitter = New System.Windows.Forms.SplitContainer()
            Me.MainTabControl = New System.Windows.Forms.TabControl()
            Me.InputTabPage = New System.Windows.Forms.TabPage()
            Me.OptionsGroup = New System.Windows.Forms.GroupBox()
            Me.ThirdOptionRadio = New System.Windows.Forms.RadioButton()
            Me.FourthOptionRadio = New System.Windows.Forms.RadioButton()
            Me.FifthOptionRadio = New System.Windows.Forms.RadioButton()
            Me.FirstOptionRadio = New System.Windows.Forms.RadioButton()
            Me.SecondOptionRadio = New System.Windows.Forms.RadioButton()
            Me.ResultGroup = New System.Windows.Forms.GroupBox()
            Me.ConfirmButton = New System.Windows.Forms.Button()
            Me.FourthInputTextBox = New System.Windows.Forms.TextBox()
            Me.HintLabel = New System.Windows.Forms.Label()
            Me.LeftPanel = New System.Windows.Forms.Panel()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.MaximumLabel = New System.Windows.Forms.Label()
            Me.ValueTextBox = New System.Windows.Forms.TextBox()
            Me.MinimumTextBox = New System.Windows.Forms.TextBox()
            Me.MinimumLabel = New System.Windows.Forms.Label()
            Me.FirstInputTextBox = New System.Windows.Forms.TextBox()
            Me.ValueLabel = New System.Windows.Forms.Label()
            Me.ThirdInputTextBox = New System.Windows.Forms.TextBox()
            Me.UnitLabel = New System.Windows.Forms.Label()
            Me.MaximumTextBox = New System.Windows.Forms.TextBox()
            Me.StepLabel = New System.Windows.Forms.Label()
            Me.SecondInputTextBox = New System.Windows.Forms.TextBox()
            Me.RightPanel = New System.Windows.Forms.Panel()
            Me.SettingsGroup = New System.Windows.Forms.GroupBox()
            Me.ModeRadioOne = New System.Windows.Forms.RadioButton()
            Me.ModeRadioTwo = New System.Windows.Forms.RadioButton()
            Me.NoteLabel = New System.Windows.Forms.Label()
            Me.ExtraTextBox = New System.Windows.Forms.TextBox()
            Me.DescriptionLabel = New System.Windows.Forms.Label()
            Me.NoteTextBox = New System.Windows.Forms.TextBox()
            Me.OutputTabPage = New System.Windows.Forms.TabPage()
            Me.OptionsGroup2 = New System.Windows.Forms.GroupBox()
            Me.ChartPanel = New System.Windows.Forms.Panel()
            Me.ValuesGroupBox = New System.Windows.Forms.GroupBox()
            Me.ReturnPeriodRadio = New System.Windows.Forms.RadioButton()
            Me.ScenarioRadio = New System.Windows.Forms.RadioButton()
            Me.DurationRadio = New System.Windows.Forms.RadioButton()
            Me.TitleLabel2 = New System.Windows.Forms.Label()
            Me.UnitsLabel = New System.Windows.Forms.Label()
            Me.ThresholdTextBox = New System.Windows.Forms.TextBox()
            Me.DepthTextBox = New System.Windows.Forms.TextBox()
            Me.DepthLabel = New System.Windows.Forms.Label()
            Me.WidthTextBox = New System.Windows.Forms.TextBox()
            Me.WidthLabel = New System.Windows.Forms.Label()
            Me.HeightTextBox = New System.Windows.Forms.TextBox()
            Me.HeightLabel = New System.Windows.Forms.Label()
            Me.T2DirettaTextBox = New System.Windows.Forms.TextBox()
            Me.T2Label = New System.Windows.Forms.Label()
            Me.TsDirettaTextBox = New System.Windows.Forms.TextBox()
            Me.SettingsPanel = New System.Windows.Forms.Panel()
            Me.TsLabel = New System.Windows.Forms.Label()
            Me.AlfaDirettaTextBox = New System.Windows.Forms.TextBox()
            Me.AlfaLabel = New System.Windows.Forms.Label()
            Me.EpsilonDirettaTextBox = New System.Windows.Forms.TextBox()
            Me.ParametersGroup = New System.Windows.Forms.GroupBox()
            Me.MethodOneRadio = New System.Windows.Forms.RadioButton()
            Me.MethodTwoRadio = New System.Windows.Forms.RadioButton()
            Me.MainTabs = New System.Windows.Forms.TabControl()
            Me.FirstTab = New System.Windows.Forms.TabPage()
            Me.SeriesControl = New SerieUser()
            Me.SecondTab = New System.Windows.Forms.TabPage()
            Me.ProgressControl = New Avanzamento()
            Me.ResultsTabPage = New System.Windows.Forms.TabPage()
            Me.Calculations = New Calcoli()
            Me.IconList = New System.Windows.Forms.ImageList(Me._components)
            Me.StatusBar = New System.Windows.Forms.StatusStrip()
            Me.StatusMessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
            Me.StatusTimeLabel = New System.Windows.Forms.ToolStripStatusLabel()
            Me.StatusCountLabel = New System.Windows.Forms.ToolStripStatusLabel()
            Me.StatusProgressBar = New System.Windows.Forms.ToolStripProgressBar()
            Me.MainToolStrip = New System.Windows.Forms.ToolStrip()
            Me.RunToolButton = New System.Windows.Forms.ToolStripButton()
            Me.ToolStripActionButton = New System.Windows.Forms.ToolStripButton()
            Me.ExportToolButton = New System.Windows.Forms.ToolStripButton()
            Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
            Me.HelpButton = New System.Windows.Forms.ToolStripButton()
            Me.ValidationProvider = New System.Windows.Forms.ErrorProvider(Me._components)
            Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
            Me.HelpProvider = New System.Windows.Forms.HelpProvider()
            Me.LayoutPanel.SuspendLayout()
            Me.MainSplitter.Panel1.SuspendLayout()
            Me.MainSplitter.Panel2.SuspendLayout()
            Me.MainSplitter.SuspendLayout()
            Me.MainTabControl.SuspendLayout()
            Me.InputTabPage.SuspendLayout()
            Me.OptionsGroup.SuspendLayout()
            Me.ResultGroup.SuspendLayout()
            Me.LeftPanel.SuspendLayout()
            Me.RightPanel.SuspendLayout()
            Me.SettingsGroup.SuspendLayout()
            Me.OutputTabPage.SuspendLayout()
            Me.OptionsGroup2.SuspendLayout()
            Me.ChartPanel.SuspendLayout()
            Me.ValuesGroupBox.SuspendLayout()
            Me.SettingsPanel.SuspendLayout()
            Me.ParametersGroup.SuspendLayout()
            Me.MainTabs.SuspendLayout()
            Me.FirstTab.SuspendLayout()
            Me.SecondTab.SuspendLayout()
            Me.ResultsTabPage.SuspendLayout()
            Me.StatusBar.SuspendLayout()
            Me.MainToolStrip.SuspendLayout()
            CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'LayoutPanel
            '
            Me.LayoutPanel.ColumnCount = 1
            Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.LayoutPanel.Controls.Add(Me.MainSplitter, 0, 1)
            Me.LayoutPanel.Controls.Add(Me.StatusBar, 0, 2)
            Me.LayoutPanel.Controls.Add(Me.MainToolStrip, 0, 0)
            Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
            Me.LayoutPanel.Location = New System.Drawing.Point(0, 0)
            Me.LayoutPanel.Name = StringTable.GetString(850)
            Me.LayoutPanel.RowCount = 3
            Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
            Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
            Me.LayoutPanel.Size = New System.Drawing.Size(750, 470)
            Me.LayoutPanel.TabIndex = 9
            '
            'MainSplitter
            '
            Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainSplitter.Location = New System.Drawing.Point(3, 42)
            Me.MainSplitter.MinimumSize = New System.Drawing.Size(744, 403)
            Me.MainSplitter.Name = StringTable.GetString(4372)
            '
            'MainSplitter.Panel1
            '
            Me.MainSplitter.Panel1.BackColor = System.Drawing.SystemColors.Control
            Me.MainSplitter.Panel1.Controls.Add(Me.MainTabControl)
            Me.MainSplitter.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.MainSplitter.Panel1MinSize = 240
            '
            'MainSplitter.Panel2
            '
            Me.MainSplitter.Panel2.Controls.Add(Me.MainTabs)
            Me.MainSplitter.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.MainSplitter.Panel2MinSize = 400
            Me.MainSplitter.Size = New System.Drawing.Size(744, 403)
            Me.MainSplitter.SplitterDistance = 240
            Me.MainSplitter.TabIndex = 0
            '
            'MainTabControl
            '
            Me.MainTabControl.Controls.Add(Me.InputTabPage)
            Me.MainTabControl.Controls.Add(Me.OutputTabPage)
            Me.MainTabControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTabControl.Location = New System.Drawing.Point(0, 0)
            Me.MainTabControl.Name = StringTable.GetString(5292)
            Me.MainTabControl.SelectedIndex = 0
            Me.MainTabControl.Size = New System.Drawing.Size(240, 403)
            Me.MainTabControl.TabIndex = 8
            '
            'InputTabPage
            '
            Me.InputTabPage.Controls.Add(Me.OptionsGroup)
            Me.InputTabPage.Controls.Add(Me.ResultGroup)
            Me.HelpProvider.SetHelpKeyword(Me.InputTabPage, StringTable.GetString(5307))
            Me.HelpProvider.SetHelpNavigator(Me.InputTabPage, System.Windows.Forms.HelpNavigator.Topic)
            Me.InputTabPage.Location = New System.Drawing.Point(4, 22)
            Me.InputTabPage.Name = StringTable.GetString(5329)
            Me.InputTabPage.Padding = New System.Windows.Forms.Padding(3)
            Me.HelpProvider.SetShowHelp(Me.InputTabPage, True)
            Me.InputTabPage.Size = New System.Drawing.Size(232, 377)
            Me.InputTabPage.TabIndex = 0
            Me.InputTabPage.Text = StringTable.GetString(5342)
            Me.InputTabPage.UseVisualStyleBackColor = True
            '
            'OptionsGroup
            '
            Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.OptionsGroup.Controls.Add(Me.ThirdOptionRadio)
            Me.OptionsGroup.Controls.Add(Me.FourthOptionRadio)
            Me.OptionsGroup.Controls.Add(Me.FifthOptionRadio)
            Me.OptionsGroup.Controls.Add(Me.FirstOptionRadio)
            Me.OptionsGroup.Controls.Add(Me.SecondOptionRadio)
            Me.OptionsGroup.Location = New System.Drawing.Point(6, 6)
            Me.OptionsGroup.Name = StringTable.GetString(1082)
            Me.OptionsGroup.Size = New System.Drawing.Size(220, 90)
            Me.OptionsGroup.TabIndex = 0
            Me.OptionsGroup.TabStop = False
            Me.OptionsGroup.Text = StringTable.GetString(5358)
            '
            'ThirdOptionRadio
            '
            Me.ThirdOptionRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.ThirdOptionRadio, StringTable.GetString(5369))
            Me.HelpProvider.SetHelpNavigator(Me.ThirdOptionRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.ThirdOptionRadio.Location = New System.Drawing.Point(121, 65)
            Me.ThirdOptionRadio.Name = StringTable.GetString(5382)
            Me.HelpProvider.SetShowHelp(Me.ThirdOptionRadio, True)
            Me.ThirdOptionRadio.Size = New System.Drawing.Size(95, 17)
            Me.ThirdOptionRadio.TabIndex = 4
            Me.ThirdOptionRadio.Text = StringTable.GetString(5399)
            Me.ThirdOptionRadio.UseVisualStyleBackColor = True
            '
            'FourthOptionRadio
            '
            Me.FourthOptionRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.FourthOptionRadio, StringTable.GetString(5414))
            Me.HelpProvider.SetHelpNavigator(Me.FourthOptionRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.FourthOptionRadio.Location = New System.Drawing.Point(121, 42)
            Me.FourthOptionRadio.Name = StringTable.GetString(5427)
            Me.HelpProvider.SetShowHelp(Me.FourthOptionRadio, True)
            Me.FourthOptionRadio.Size = New System.Drawing.Size(95, 17)
            Me.FourthOptionRadio.TabIndex = 3
            Me.FourthOptionRadio.Text = StringTable.GetString(5444)
            Me.FourthOptionRadio.UseVisualStyleBackColor = True
            '
            'FifthOptionRadio
            '
            Me.FifthOptionRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.FifthOptionRadio, StringTable.GetString(5459))
            Me.HelpProvider.SetHelpNavigator(Me.FifthOptionRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.FifthOptionRadio.Location = New System.Drawing.Point(13, 65)
            Me.FifthOptionRadio.Name = StringTable.GetString(5472)
            Me.HelpProvider.SetShowHelp(Me.FifthOptionRadio, True)
            Me.FifthOptionRadio.Size = New System.Drawing.Size(95, 17)
            Me.FifthOptionRadio.TabIndex = 2
            Me.FifthOptionRadio.Text = StringTable.GetString(5489)
            Me.FifthOptionRadio.UseVisualStyleBackColor = True
            '
            'FirstOptionRadio
            '
            Me.FirstOptionRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.FirstOptionRadio, StringTable.GetString(5504))
            Me.HelpProvider.SetHelpNavigator(Me.FirstOptionRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.FirstOptionRadio.Location = New System.Drawing.Point(13, 42)
            Me.FirstOptionRadio.Name = StringTable.GetString(5517)
            Me.HelpProvider.SetShowHelp(Me.FirstOptionRadio, True)
            Me.FirstOptionRadio.Size = New System.Drawing.Size(95, 17)
            Me.FirstOptionRadio.TabIndex = 1
            Me.FirstOptionRadio.Text = StringTable.GetString(5534)
            Me.FirstOptionRadio.UseVisualStyleBackColor = True
            '
            'SecondOptionRadio
            '
            Me.SecondOptionRadio.AutoSize = True
            Me.SecondOptionRadio.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.SecondOptionRadio, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.SecondOptionRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.SecondOptionRadio.Location = New System.Drawing.Point(13, 19)
            Me.SecondOptionRadio.Name = StringTable.GetString(5565)
            Me.HelpProvider.SetShowHelp(Me.SecondOptionRadio, True)
            Me.SecondOptionRadio.Size = New System.Drawing.Size(61, 17)
            Me.SecondOptionRadio.TabIndex = 0
            Me.SecondOptionRadio.TabStop = True
            Me.SecondOptionRadio.Text = StringTable.GetString(5583)
            Me.SecondOptionRadio.UseVisualStyleBackColor = True
            '
            'ResultGroup
            '
            Me.ResultGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ResultGroup.Controls.Add(Me.ConfirmButton)
            Me.ResultGroup.Controls.Add(Me.FourthInputTextBox)
            Me.ResultGroup.Controls.Add(Me.HintLabel)
            Me.ResultGroup.Controls.Add(Me.LeftPanel)
            Me.ResultGroup.Controls.Add(Me.RightPanel)
            Me.ResultGroup.Location = New System.Drawing.Point(6, 103)
            Me.ResultGroup.Name = StringTable.GetString(1003)
            Me.HelpProvider.SetShowHelp(Me.ResultGroup, True)
            Me.ResultGroup.Size = New System.Drawing.Size(220, 273)
            Me.ResultGroup.TabIndex = 7
            Me.ResultGroup.TabStop = False
            Me.ResultGroup.Text = StringTable.GetString(5590)
            '
            'ConfirmButton
            '
            Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ConfirmButton.Enabled = False
            Me.ConfirmButton.Location = New System.Drawing.Point(141, 242)
            Me.ConfirmButton.Name = StringTable.GetString(5600)
            Me.HelpProvider.SetShowHelp(Me.ConfirmButton, True)
            Me.ConfirmButton.Size = New System.Drawing.Size(70, 23)
            Me.ConfirmButton.TabIndex = 7
            Me.ConfirmButton.Text = StringTable.GetString(61)
            Me.HelpToolTip.SetToolTip(Me.ConfirmButton, StringTable.GetString(2660))
            Me.ConfirmButton.UseVisualStyleBackColor = True
            '
            'FourthInputTextBox
            '
            Me.FourthInputTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.FourthInputTextBox, StringTable.GetString(5504))
            Me.HelpProvider.SetHelpNavigator(Me.FourthInputTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.FourthInputTextBox.Location = New System.Drawing.Point(105, 216)
            Me.FourthInputTextBox.Name = StringTable.GetString(4644)
            Me.HelpProvider.SetShowHelp(Me.FourthInputTextBox, True)
            Me.FourthInputTextBox.Size = New System.Drawing.Size(106, 20)
            Me.FourthInputTextBox.TabIndex = 0
            Me.FourthInputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'HintLabel
            '
            Me.HintLabel.AutoSize = True
            Me.HintLabel.Location = New System.Drawing.Point(10, 219)
            Me.HintLabel.Name = StringTable.GetString(5613)
            Me.HintLabel.Size = New System.Drawing.Size(71, 13)
            Me.HintLabel.TabIndex = 1
            Me.HintLabel.Text = StringTable.GetString(4630)
            '
            'LeftPanel
            '
            Me.LeftPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LeftPanel.Controls.Add(Me.TitleLabel)
            Me.LeftPanel.Controls.Add(Me.MaximumLabel)
            Me.LeftPanel.Controls.Add(Me.ValueTextBox)
            Me.LeftPanel.Controls.Add(Me.MinimumTextBox)
            Me.LeftPanel.Controls.Add(Me.MinimumLabel)
            Me.LeftPanel.Controls.Add(Me.FirstInputTextBox)
            Me.LeftPanel.Controls.Add(Me.ValueLabel)
            Me.LeftPanel.Controls.Add(Me.ThirdInputTextBox)
            Me.LeftPanel.Controls.Add(Me.UnitLabel)
            Me.LeftPanel.Controls.Add(Me.MaximumTextBox)
            Me.LeftPanel.Controls.Add(Me.StepLabel)
            Me.LeftPanel.Controls.Add(Me.SecondInputTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.LeftPanel, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.LeftPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.LeftPanel.Location = New System.Drawing.Point(3, 19)
            Me.LeftPanel.Name = StringTable.GetString(5640)
            Me.HelpProvider.SetShowHelp(Me.LeftPanel, True)
            Me.LeftPanel.Size = New System.Drawing.Size(211, 188)
            Me.LeftPanel.TabIndex = 4
            '
            'TitleLabel
            '
            Me.TitleLabel.AutoSize = True
            Me.TitleLabel.Location = New System.Drawing.Point(6, 17)
            Me.TitleLabel.Name = StringTable.GetString(903)
            Me.TitleLabel.Size = New System.Drawing.Size(49, 13)
            Me.TitleLabel.TabIndex = 2
            Me.TitleLabel.Text = StringTable.GetString(5650)
            '
            'MaximumLabel
            '
            Me.MaximumLabel.AutoSize = True
            Me.MaximumLabel.Location = New System.Drawing.Point(6, 131)
            Me.MaximumLabel.Name = StringTable.GetString(2337)
            Me.MaximumLabel.Size = New System.Drawing.Size(51, 13)
            Me.MaximumLabel.TabIndex = 2
            Me.MaximumLabel.Text = StringTable.GetString(5658)
            '
            'ValueTextBox
            '
            Me.ValueTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.ValueTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.ValueTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.ValueTextBox.Location = New System.Drawing.Point(102, 102)
            Me.ValueTextBox.Name = StringTable.GetString(5666)
            Me.HelpProvider.SetShowHelp(Me.ValueTextBox, True)
            Me.ValueTextBox.Size = New System.Drawing.Size(106, 20)
            Me.ValueTextBox.TabIndex = 3
            Me.ValueTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'MinimumTextBox
            '
            Me.MinimumTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.MinimumTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.MinimumTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.MinimumTextBox.Location = New System.Drawing.Point(102, 128)
            Me.MinimumTextBox.Name = StringTable.GetString(5676)
            Me.HelpProvider.SetShowHelp(Me.MinimumTextBox, True)
            Me.MinimumTextBox.Size = New System.Drawing.Size(106, 20)
            Me.MinimumTextBox.TabIndex = 4
            Me.MinimumTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'MinimumLabel
            '
            Me.MinimumLabel.AutoSize = True
            Me.MinimumLabel.Location = New System.Drawing.Point(6, 105)
            Me.MinimumLabel.Name = StringTable.GetString(2407)
            Me.MinimumLabel.Size = New System.Drawing.Size(35, 13)
            Me.MinimumLabel.TabIndex = 2
            Me.MinimumLabel.Text = StringTable.GetString(5686)
            '
            'FirstInputTextBox
            '
            Me.FirstInputTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.FirstInputTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.FirstInputTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.FirstInputTextBox.Location = New System.Drawing.Point(102, 14)
            Me.FirstInputTextBox.Name = StringTable.GetString(5692)
            Me.HelpProvider.SetShowHelp(Me.FirstInputTextBox, True)
            Me.FirstInputTextBox.Size = New System.Drawing.Size(106, 20)
            Me.FirstInputTextBox.TabIndex = 0
            Me.FirstInputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'ValueLabel
            '
            Me.ValueLabel.AutoSize = True
            Me.ValueLabel.Location = New System.Drawing.Point(6, 79)
            Me.ValueLabel.Name = StringTable.GetString(2434)
            Me.ValueLabel.Size = New System.Drawing.Size(51, 13)
            Me.ValueLabel.TabIndex = 2
            Me.ValueLabel.Text = StringTable.GetString(5702)
            '
            'ThirdInputTextBox
            '
            Me.ThirdInputTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.ThirdInputTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.ThirdInputTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.ThirdInputTextBox.Location = New System.Drawing.Point(102, 76)
            Me.ThirdInputTextBox.Name = StringTable.GetString(5710)
            Me.HelpProvider.SetShowHelp(Me.ThirdInputTextBox, True)
            Me.ThirdInputTextBox.Size = New System.Drawing.Size(106, 20)
            Me.ThirdInputTextBox.TabIndex = 2
            Me.ThirdInputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'UnitLabel
            '
            Me.UnitLabel.AutoSize = True
            Me.UnitLabel.Location = New System.Drawing.Point(6, 43)
            Me.UnitLabel.Name = StringTable.GetString(941)
            Me.UnitLabel.Size = New System.Drawing.Size(33, 13)
            Me.UnitLabel.TabIndex = 2
            Me.UnitLabel.Text = StringTable.GetString(5720)
            '
            'MaximumTextBox
            '
            Me.MaximumTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.MaximumTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.MaximumTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.MaximumTextBox.Location = New System.Drawing.Point(102, 154)
            Me.MaximumTextBox.Name = StringTable.GetString(5726)
            Me.HelpProvider.SetShowHelp(Me.MaximumTextBox, True)
            Me.MaximumTextBox.Size = New System.Drawing.Size(106, 20)
            Me.MaximumTextBox.TabIndex = 5
            Me.MaximumTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'StepLabel
            '
            Me.StepLabel.AutoSize = True
            Me.StepLabel.Location = New System.Drawing.Point(6, 157)
            Me.StepLabel.Name = StringTable.GetString(2262)
            Me.StepLabel.Size = New System.Drawing.Size(35, 13)
            Me.StepLabel.TabIndex = 2
            Me.StepLabel.Text = StringTable.GetString(5736)
            '
            'SecondInputTextBox
            '
            Me.SecondInputTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.SecondInputTextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.SecondInputTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.SecondInputTextBox.Location = New System.Drawing.Point(102, 40)
            Me.SecondInputTextBox.Name = StringTable.GetString(5742)
            Me.HelpProvider.SetShowHelp(Me.SecondInputTextBox, True)
            Me.SecondInputTextBox.Size = New System.Drawing.Size(106, 20)
            Me.SecondInputTextBox.TabIndex = 1
            Me.SecondInputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'RightPanel
            '
            Me.RightPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.RightPanel.Controls.Add(Me.SettingsGroup)
            Me.RightPanel.Controls.Add(Me.NoteLabel)
            Me.RightPanel.Controls.Add(Me.ExtraTextBox)
            Me.RightPanel.Controls.Add(Me.DescriptionLabel)
            Me.RightPanel.Controls.Add(Me.NoteTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.RightPanel, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.RightPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.RightPanel.Location = New System.Drawing.Point(3, 19)
            Me.RightPanel.Name = StringTable.GetString(5752)
            Me.HelpProvider.SetShowHelp(Me.RightPanel, True)
            Me.RightPanel.Size = New System.Drawing.Size(211, 188)
            Me.RightPanel.TabIndex = 5
            '
            'SettingsGroup
            '
            Me.SettingsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.SettingsGroup.Controls.Add(Me.ModeRadioOne)
            Me.SettingsGroup.Controls.Add(Me.ModeRadioTwo)
            Me.SettingsGroup.Location = New System.Drawing.Point(8, 7)
            Me.SettingsGroup.Name = StringTable.GetString(5764)
            Me.SettingsGroup.Size = New System.Drawing.Size(200, 74)
            Me.SettingsGroup.TabIndex = 3
            Me.SettingsGroup.TabStop = False
            Me.SettingsGroup.Text = StringTable.GetString(5784)
            '
            'ModeRadioOne
            '
            Me.ModeRadioOne.AutoSize = True
            Me.ModeRadioOne.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.ModeRadioOne, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.ModeRadioOne, System.Windows.Forms.HelpNavigator.Topic)
            Me.ModeRadioOne.Location = New System.Drawing.Point(15, 42)
            Me.ModeRadioOne.Name = StringTable.GetString(5797)
            Me.HelpProvider.SetShowHelp(Me.ModeRadioOne, True)
            Me.ModeRadioOne.Size = New System.Drawing.Size(140, 17)
            Me.ModeRadioOne.TabIndex = 2
            Me.ModeRadioOne.TabStop = True
            Me.ModeRadioOne.Text = StringTable.GetString(5821)
            Me.ModeRadioOne.UseVisualStyleBackColor = True
            '
            'ModeRadioTwo
            '
            Me.ModeRadioTwo.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.ModeRadioTwo, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.ModeRadioTwo, System.Windows.Forms.HelpNavigator.Topic)
            Me.ModeRadioTwo.Location = New System.Drawing.Point(15, 19)
            Me.ModeRadioTwo.Name = StringTable.GetString(5845)
            Me.HelpProvider.SetShowHelp(Me.ModeRadioTwo, True)
            Me.ModeRadioTwo.Size = New System.Drawing.Size(65, 17)
            Me.ModeRadioTwo.TabIndex = 2
            Me.ModeRadioTwo.Text = StringTable.GetString(5864)
            Me.ModeRadioTwo.UseVisualStyleBackColor = True
            '
            'NoteLabel
            '
            Me.NoteLabel.AutoSize = True
            Me.NoteLabel.Location = New System.Drawing.Point(6, 106)
            Me.NoteLabel.Name = StringTable.GetString(2465)
            Me.NoteLabel.Size = New System.Drawing.Size(25, 13)
            Me.NoteLabel.TabIndex = 1
            Me.NoteLabel.Text = StringTable.GetString(5872)
            '
            'ExtraTextBox
            '
            Me.ExtraTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.ExtraTextBox, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.ExtraTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.ExtraTextBox.Location = New System.Drawing.Point(102, 103)
            Me.ExtraTextBox.Name = StringTable.GetString(5877)
            Me.ExtraTextBox.ReadOnly = True
            Me.HelpProvider.SetShowHelp(Me.ExtraTextBox, True)
            Me.ExtraTextBox.Size = New System.Drawing.Size(106, 20)
            Me.ExtraTextBox.TabIndex = 0
            Me.ExtraTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'DescriptionLabel
            '
            Me.DescriptionLabel.AutoSize = True
            Me.DescriptionLabel.Location = New System.Drawing.Point(6, 132)
            Me.DescriptionLabel.Name = StringTable.GetString(2561)
            Me.DescriptionLabel.Size = New System.Drawing.Size(41, 13)
            Me.DescriptionLabel.TabIndex = 1
            Me.DescriptionLabel.Text = StringTable.GetString(5889)
            '
            'NoteTextBox
            '
            Me.NoteTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.NoteTextBox, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.NoteTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.NoteTextBox.Location = New System.Drawing.Point(102, 129)
            Me.NoteTextBox.Name = StringTable.GetString(5897)
            Me.NoteTextBox.ReadOnly = True
            Me.HelpProvider.SetShowHelp(Me.NoteTextBox, True)
            Me.NoteTextBox.Size = New System.Drawing.Size(106, 20)
            Me.NoteTextBox.TabIndex = 0
            Me.NoteTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'OutputTabPage
            '
            Me.OutputTabPage.Controls.Add(Me.OptionsGroup2)
            Me.OutputTabPage.Controls.Add(Me.ParametersGroup)
            Me.HelpProvider.SetHelpKeyword(Me.OutputTabPage, StringTable.GetString(5912))
            Me.HelpProvider.SetHelpNavigator(Me.OutputTabPage, System.Windows.Forms.HelpNavigator.Topic)
            Me.OutputTabPage.Location = New System.Drawing.Point(4, 22)
            Me.OutputTabPage.Name = StringTable.GetString(5934)
            Me.OutputTabPage.Padding = New System.Windows.Forms.Padding(3)
            Me.HelpProvider.SetShowHelp(Me.OutputTabPage, True)
            Me.OutputTabPage.Size = New System.Drawing.Size(232, 377)
            Me.OutputTabPage.TabIndex = 1
            Me.OutputTabPage.Text = StringTable.GetString(5949)
            Me.OutputTabPage.UseVisualStyleBackColor = True
            '
            'OptionsGroup2
            '
            Me.OptionsGroup2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.OptionsGroup2.Controls.Add(Me.ChartPanel)
            Me.OptionsGroup2.Controls.Add(Me.SettingsPanel)
            Me.OptionsGroup2.Location = New System.Drawing.Point(7, 62)
            Me.OptionsGroup2.Name = StringTable.GetString(5968)
            Me.OptionsGroup2.Size = New System.Drawing.Size(219, 309)
            Me.OptionsGroup2.TabIndex = 1
            Me.OptionsGroup2.TabStop = False
            Me.OptionsGroup2.Text = StringTable.GetString(5590)
            '
            'ChartPanel
            '
            Me.ChartPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ChartPanel.Controls.Add(Me.ValuesGroupBox)
            Me.ChartPanel.Controls.Add(Me.TitleLabel2)
            Me.ChartPanel.Controls.Add(Me.UnitsLabel)
            Me.ChartPanel.Controls.Add(Me.ThresholdTextBox)
            Me.ChartPanel.Controls.Add(Me.DepthTextBox)
            Me.ChartPanel.Controls.Add(Me.DepthLabel)
            Me.ChartPanel.Controls.Add(Me.WidthTextBox)
            Me.ChartPanel.Controls.Add(Me.WidthLabel)
            Me.ChartPanel.Controls.Add(Me.HeightTextBox)
            Me.ChartPanel.Controls.Add(Me.HeightLabel)
            Me.ChartPanel.Controls.Add(Me.T2DirettaTextBox)
            Me.ChartPanel.Controls.Add(Me.T2Label)
            Me.ChartPanel.Controls.Add(Me.TsDirettaTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.ChartPanel, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.ChartPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.ChartPanel.Location = New System.Drawing.Point(7, 14)
            Me.ChartPanel.Name = StringTable.GetString(6001)
            Me.HelpProvider.SetShowHelp(Me.ChartPanel, True)
            Me.ChartPanel.Size = New System.Drawing.Size(206, 283)
            Me.ChartPanel.TabIndex = 0
            '
            'ValuesGroupBox
            '
            Me.ValuesGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ValuesGroupBox.Controls.Add(Me.ReturnPeriodRadio)
            Me.ValuesGroupBox.Controls.Add(Me.ScenarioRadio)
            Me.ValuesGroupBox.Controls.Add(Me.DurationRadio)
            Me.ValuesGroupBox.Location = New System.Drawing.Point(6, 3)
            Me.ValuesGroupBox.Name = StringTable.GetString(6018)
            Me.ValuesGroupBox.Size = New System.Drawing.Size(197, 92)
            Me.ValuesGroupBox.TabIndex = 15
            Me.ValuesGroupBox.TabStop = False
            Me.ValuesGroupBox.Text = StringTable.GetString(6028)
            '
            'ReturnPeriodRadio
            '
            Me.ReturnPeriodRadio.AutoSize = True
            Me.ReturnPeriodRadio.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.ReturnPeriodRadio, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.ReturnPeriodRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.ReturnPeriodRadio.Location = New System.Drawing.Point(11, 19)
            Me.ReturnPeriodRadio.Name = StringTable.GetString(6043)
            Me.HelpProvider.SetShowHelp(Me.ReturnPeriodRadio, True)
            Me.ReturnPeriodRadio.Size = New System.Drawing.Size(89, 17)
            Me.ReturnPeriodRadio.TabIndex = 0
            Me.ReturnPeriodRadio.TabStop = True
            Me.ReturnPeriodRadio.Text = StringTable.GetString(6064)
            Me.ReturnPeriodRadio.UseVisualStyleBackColor = True
            '
            'ScenarioRadio
            '
            Me.ScenarioRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.ScenarioRadio, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.ScenarioRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.ScenarioRadio.Location = New System.Drawing.Point(11, 42)
            Me.ScenarioRadio.Name = StringTable.GetString(6079)
            Me.HelpProvider.SetShowHelp(Me.ScenarioRadio, True)
            Me.ScenarioRadio.Size = New System.Drawing.Size(93, 17)
            Me.ScenarioRadio.TabIndex = 0
            Me.ScenarioRadio.Text = StringTable.GetString(6100)
            Me.ScenarioRadio.UseVisualStyleBackColor = True
            '
            'DurationRadio
            '
            Me.DurationRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.DurationRadio, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.DurationRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.DurationRadio.Location = New System.Drawing.Point(11, 65)
            Me.DurationRadio.Name = StringTable.GetString(6115)
            Me.HelpProvider.SetShowHelp(Me.DurationRadio, True)
            Me.DurationRadio.Size = New System.Drawing.Size(158, 17)
            Me.DurationRadio.TabIndex = 0
            Me.DurationRadio.Text = StringTable.GetString(6136)
            Me.DurationRadio.UseVisualStyleBackColor = True
            '
            'TitleLabel2
            '
            Me.TitleLabel2.AutoSize = True
            Me.TitleLabel2.Location = New System.Drawing.Point(3, 104)
            Me.TitleLabel2.Name = StringTable.GetString(4755)
            Me.TitleLabel2.Size = New System.Drawing.Size(49, 13)
            Me.TitleLabel2.TabIndex = 9
            Me.TitleLabel2.Text = StringTable.GetString(5650)
            '
            'UnitsLabel
            '
            Me.UnitsLabel.AutoSize = True
            Me.UnitsLabel.Location = New System.Drawing.Point(3, 218)
            Me.UnitsLabel.Name = StringTable.GetString(6167)
            Me.UnitsLabel.Size = New System.Drawing.Size(51, 13)
            Me.UnitsLabel.TabIndex = 14
            Me.UnitsLabel.Text = StringTable.GetString(5658)
            '
            'ThresholdTextBox
            '
            Me.ThresholdTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.ThresholdTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.ThresholdTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.ThresholdTextBox.Location = New System.Drawing.Point(108, 189)
            Me.ThresholdTextBox.Name = StringTable.GetString(6175)
            Me.HelpProvider.SetShowHelp(Me.ThresholdTextBox, True)
            Me.ThresholdTextBox.Size = New System.Drawing.Size(95, 20)
            Me.ThresholdTextBox.TabIndex = 3
            Me.ThresholdTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'DepthTextBox
            '
            Me.DepthTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.DepthTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.DepthTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.DepthTextBox.Location = New System.Drawing.Point(108, 215)
            Me.DepthTextBox.Name = StringTable.GetString(6192)
            Me.HelpProvider.SetShowHelp(Me.DepthTextBox, True)
            Me.DepthTextBox.Size = New System.Drawing.Size(95, 20)
            Me.DepthTextBox.TabIndex = 4
            Me.DepthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'DepthLabel
            '
            Me.DepthLabel.AutoSize = True
            Me.DepthLabel.Location = New System.Drawing.Point(3, 192)
            Me.DepthLabel.Name = StringTable.GetString(6209)
            Me.DepthLabel.Size = New System.Drawing.Size(35, 13)
            Me.DepthLabel.TabIndex = 12
            Me.DepthLabel.Text = StringTable.GetString(5686)
            '
            'WidthTextBox
            '
            Me.WidthTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.WidthTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.WidthTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.WidthTextBox.Location = New System.Drawing.Point(108, 101)
            Me.WidthTextBox.Name = StringTable.GetString(6217)
            Me.HelpProvider.SetShowHelp(Me.WidthTextBox, True)
            Me.WidthTextBox.Size = New System.Drawing.Size(95, 20)
            Me.WidthTextBox.TabIndex = 0
            Me.WidthTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'WidthLabel
            '
            Me.WidthLabel.AutoSize = True
            Me.WidthLabel.Location = New System.Drawing.Point(3, 166)
            Me.WidthLabel.Name = StringTable.GetString(6234)
            Me.WidthLabel.Size = New System.Drawing.Size(51, 13)
            Me.WidthLabel.TabIndex = 13
            Me.WidthLabel.Text = StringTable.GetString(5702)
            '
            'HeightTextBox
            '
            Me.HeightTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.HeightTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.HeightTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.HeightTextBox.Location = New System.Drawing.Point(108, 163)
            Me.HeightTextBox.Name = StringTable.GetString(6242)
            Me.HelpProvider.SetShowHelp(Me.HeightTextBox, True)
            Me.HeightTextBox.Size = New System.Drawing.Size(95, 20)
            Me.HeightTextBox.TabIndex = 2
            Me.HeightTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'HeightLabel
            '
            Me.HeightLabel.AutoSize = True
            Me.HeightLabel.Location = New System.Drawing.Point(3, 130)
            Me.HeightLabel.Name = StringTable.GetString(6259)
            Me.HeightLabel.Size = New System.Drawing.Size(33, 13)
            Me.HeightLabel.TabIndex = 11
            Me.HeightLabel.Text = StringTable.GetString(5720)
            '
            'T2DirettaTextBox
            '
            Me.T2DirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.T2DirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.T2DirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.T2DirettaTextBox.Location = New System.Drawing.Point(108, 241)
            Me.T2DirettaTextBox.Name = StringTable.GetString(6267)
            Me.HelpProvider.SetShowHelp(Me.T2DirettaTextBox, True)
            Me.T2DirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.T2DirettaTextBox.TabIndex = 5
            Me.T2DirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'T2Label
            '
            Me.T2Label.AutoSize = True
            Me.T2Label.Location = New System.Drawing.Point(3, 244)
            Me.T2Label.Name = StringTable.GetString(6284)
            Me.T2Label.Size = New System.Drawing.Size(35, 13)
            Me.T2Label.TabIndex = 10
            Me.T2Label.Text = StringTable.GetString(5736)
            '
            'TsDirettaTextBox
            '
            Me.TsDirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.TsDirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.TsDirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.TsDirettaTextBox.Location = New System.Drawing.Point(108, 127)
            Me.TsDirettaTextBox.Name = StringTable.GetString(6292)
            Me.HelpProvider.SetShowHelp(Me.TsDirettaTextBox, True)
            Me.TsDirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.TsDirettaTextBox.TabIndex = 1
            Me.TsDirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'SettingsPanel
            '
            Me.SettingsPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.SettingsPanel.Controls.Add(Me.TsLabel)
            Me.SettingsPanel.Controls.Add(Me.AlfaDirettaTextBox)
            Me.SettingsPanel.Controls.Add(Me.AlfaLabel)
            Me.SettingsPanel.Controls.Add(Me.EpsilonDirettaTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.SettingsPanel, StringTable.GetString(6309))
            Me.HelpProvider.SetHelpNavigator(Me.SettingsPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.SettingsPanel.Location = New System.Drawing.Point(8, 15)
            Me.SettingsPanel.Name = StringTable.GetString(6329)
            Me.HelpProvider.SetShowHelp(Me.SettingsPanel, True)
            Me.SettingsPanel.Size = New System.Drawing.Size(206, 283)
            Me.SettingsPanel.TabIndex = 1
            '
            'TsLabel
            '
            Me.TsLabel.AutoSize = True
            Me.TsLabel.Location = New System.Drawing.Point(3, 19)
            Me.TsLabel.Name = StringTable.GetString(6348)
            Me.TsLabel.Size = New System.Drawing.Size(25, 13)
            Me.TsLabel.TabIndex = 4
            Me.TsLabel.Text = StringTable.GetString(5872)
            '
            'AlfaDirettaTextBox
            '
            Me.AlfaDirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.AlfaDirettaTextBox, StringTable.GetString(6309))
            Me.HelpProvider.SetHelpNavigator(Me.AlfaDirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.AlfaDirettaTextBox.Location = New System.Drawing.Point(108, 16)
            Me.AlfaDirettaTextBox.Name = StringTable.GetString(6356)
            Me.HelpProvider.SetShowHelp(Me.AlfaDirettaTextBox, True)
            Me.AlfaDirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.AlfaDirettaTextBox.TabIndex = 3
            Me.AlfaDirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'AlfaLabel
            '
            Me.AlfaLabel.AutoSize = True
            Me.AlfaLabel.Location = New System.Drawing.Point(3, 45)
            Me.AlfaLabel.Name = StringTable.GetString(6375)
            Me.AlfaLabel.Size = New System.Drawing.Size(41, 13)
            Me.AlfaLabel.TabIndex = 5
            Me.AlfaLabel.Text = StringTable.GetString(5889)
            '
            'EpsilonDirettaTextBox
            '
            Me.EpsilonDirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.EpsilonDirettaTextBox, StringTable.GetString(6309))
            Me.HelpProvider.SetHelpNavigator(Me.EpsilonDirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.EpsilonDirettaTextBox.Location = New System.Drawing.Point(108, 42)
            Me.EpsilonDirettaTextBox.Name = StringTable.GetString(6383)
            Me.HelpProvider.SetShowHelp(Me.EpsilonDirettaTextBox, True)
            Me.EpsilonDirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.EpsilonDirettaTextBox.TabIndex = 2
            Me.EpsilonDirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'ParametersGroup
            '
            Me.ParametersGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ParametersGroup.Controls.Add(Me.MethodOneRadio)
            Me.ParametersGroup.Controls.Add(Me.MethodTwoRadio)
            Me.ParametersGroup.Location = New System.Drawing.Point(7, 7)
            Me.ParametersGroup.Name = StringTable.GetString(6405)
            Me.ParametersGroup.Size = New System.Drawing.Size(219, 49)
            Me.ParametersGroup.TabIndex = 0
            Me.ParametersGroup.TabStop = False
            Me.ParametersGroup.Text = StringTable.GetString(6415)
            '
            'MethodOneRadio
            '
            Me.MethodOneRadio.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.MethodOneRadio, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.MethodOneRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.MethodOneRadio.Location = New System.Drawing.Point(121, 19)
            Me.MethodOneRadio.Name = StringTable.GetString(6444)
            Me.HelpProvider.SetShowHelp(Me.MethodOneRadio, True)
            Me.MethodOneRadio.Size = New System.Drawing.Size(53, 17)
            Me.MethodOneRadio.TabIndex = 0
            Me.MethodOneRadio.Text = StringTable.GetString(6467)
            Me.MethodOneRadio.UseVisualStyleBackColor = True
            '
            'MethodTwoRadio
            '
            Me.MethodTwoRadio.AutoSize = True
            Me.MethodTwoRadio.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.MethodTwoRadio, StringTable.GetString(6309))
            Me.HelpProvider.SetHelpNavigator(Me.MethodTwoRadio, System.Windows.Forms.HelpNavigator.Topic)
            Me.MethodTwoRadio.Location = New System.Drawing.Point(13, 19)
            Me.MethodTwoRadio.Name = StringTable.GetString(6472)
            Me.HelpProvider.SetShowHelp(Me.MethodTwoRadio, True)
            Me.MethodTwoRadio.Size = New System.Drawing.Size(61, 17)
            Me.MethodTwoRadio.TabIndex = 0
            Me.MethodTwoRadio.TabStop = True
            Me.MethodTwoRadio.Text = StringTable.GetString(5583)
            Me.MethodTwoRadio.UseVisualStyleBackColor = True
            '
            'MainTabs
            '
            Me.MainTabs.Controls.Add(Me.FirstTab)
            Me.MainTabs.Controls.Add(Me.SecondTab)
            Me.MainTabs.Controls.Add(Me.ResultsTabPage)
            Me.MainTabs.Dock = System.Windows.Forms.DockStyle.Fill
            Me.MainTabs.ImageList = Me.IconList
            Me.MainTabs.Location = New System.Drawing.Point(0, 0)
            Me.MainTabs.Multiline = True
            Me.MainTabs.Name = StringTable.GetString(6497)
            Me.MainTabs.SelectedIndex = 0
            Me.MainTabs.Size = New System.Drawing.Size(500, 403)
            Me.MainTabs.TabIndex = 0
            '
            'FirstTab
            '
            Me.FirstTab.AutoScroll = True
            Me.FirstTab.Controls.Add(Me.SeriesControl)
            Me.FirstTab.ImageIndex = 3
            Me.FirstTab.Location = New System.Drawing.Point(4, 23)
            Me.FirstTab.Name = StringTable.GetString(6509)
            Me.FirstTab.Padding = New System.Windows.Forms.Padding(3)
            Me.FirstTab.Size = New System.Drawing.Size(492, 376)
            Me.FirstTab.TabIndex = 0
            Me.FirstTab.Text = StringTable.GetString(4529)
            Me.FirstTab.UseVisualStyleBackColor = True
            '
            'SeriesControl
            '
            Me.SeriesControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.SeriesControl.Location = New System.Drawing.Point(3, 3)
            Me.SeriesControl.MinimumSize = New System.Drawing.Size(384, 324)
            Me.SeriesControl.Name = StringTable.GetString(6518)
            Me.SeriesControl.Size = New System.Drawing.Size(486, 370)
            Me.SeriesControl.TabIndex = 7
            '
            'SecondTab
            '
            Me.SecondTab.Controls.Add(Me.ProgressControl)
            Me.SecondTab.ImageIndex = 1
            Me.SecondTab.Location = New System.Drawing.Point(4, 23)
            Me.SecondTab.Name = StringTable.GetString(6529)
            Me.SecondTab.Padding = New System.Windows.Forms.Padding(3)
            Me.SecondTab.Size = New System.Drawing.Size(492, 376)
            Me.SecondTab.TabIndex = 1
            Me.SecondTab.Text = StringTable.GetString(2344)
            Me.SecondTab.UseVisualStyleBackColor = True
            '
            'ProgressControl
            '
            Me.ProgressControl.Dock = System.Windows.Forms.DockStyle.Fill
            Me.ProgressControl.Location = New System.Drawing.Point(3, 3)
            Me.ProgressControl.Name = StringTable.GetString(6538)
            Me.ProgressControl.Size = New System.Drawing.Size(486, 370)
            Me.ProgressControl.TabIndex = 8
            '
            'ResultsTabPage
            '
            Me.ResultsTabPage.Controls.Add(Me.Calculations)
            Me.ResultsTabPage.ImageIndex = 4
            Me.ResultsTabPage.Location = New System.Drawing.Point(4, 23)
            Me.ResultsTabPage.Name = StringTable.GetString(6551)
            Me.ResultsTabPage.Size = New System.Drawing.Size(492, 376)
            Me.ResultsTabPage.TabIndex = 2
            Me.ResultsTabPage.Text = StringTable.GetString(3233)
            Me.ResultsTabPage.UseVisualStyleBackColor = True
            '
            'Calculations
            '
            Me.Calculations.Dock = System.Windows.Forms.DockStyle.Fill
            Me.Calculations.Location = New System.Drawing.Point(0, 0)
            Me.Calculations.Name = StringTable.GetString(6560)
            Me.Calculations.Size = New System.Drawing.Size(492, 376)
            Me.Calculations.TabIndex = 3
            '
            'IconList
            '
            Me.IconList.ImageStream = CType(resources.GetObject(StringTable.GetString(1357)), System.Windows.Forms.ImageListStreamer)
            Me.IconList.TransparentColor = System.Drawing.Color.Transparent
            Me.IconList.Images.SetKeyName(0, StringTable.GetString(6569))
            Me.IconList.Images.SetKeyName(1, StringTable.GetString(6583))
            Me.IconList.Images.SetKeyName(2, StringTable.GetString(1380))
            Me.IconList.Images.SetKeyName(3, StringTable.GetString(6592))
            Me.IconList.Images.SetKeyName(4, StringTable.GetString(6612))
            '
            'StatusBar
            '
            Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusMessageLabel, Me.StatusTimeLabel, Me.StatusCountLabel, Me.StatusProgressBar})
            Me.StatusBar.Location = New System.Drawing.Point(0, 448)
            Me.StatusBar.Name = StringTable.GetString(5020)
            Me.StatusBar.Size = New System.Drawing.Size(750, 22)
            Me.StatusBar.SizingGrip = False
            Me.StatusBar.TabIndex = 4
            Me.StatusBar.Text = StringTable.GetString(5020)
            '
            'StatusMessageLabel
            '
            Me.StatusMessageLabel.Name = StringTable.GetString(5033)
            Me.StatusMessageLabel.Size = New System.Drawing.Size(0, 17)
            '
            'StatusTimeLabel
            '
            Me.StatusTimeLabel.Name = StringTable.GetString(6627)
            Me.StatusTimeLabel.Size = New System.Drawing.Size(0, 17)
            '
            'StatusCountLabel
            '
            Me.StatusCountLabel.Name = StringTable.GetString(6649)
            Me.StatusCountLabel.Size = New System.Drawing.Size(0, 17)
            '
            'StatusProgressBar
            '
            Me.StatusProgressBar.Name = StringTable.GetString(6671)
            Me.StatusProgressBar.Size = New System.Drawing.Size(100, 16)
            '
            'MainToolStrip
            '
            Me.MainToolStrip.ImageScalingSize = New System.Drawing.Size(32, 32)
            Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunToolButton, Me.ToolStripActionButton, Me.ExportToolButton, Me.MenuSeparator, Me.HelpButton})
            Me.MainToolStrip.Location = New System.Drawing.Point(0, 0)
            Me.MainToolStrip.Name = StringTable.GetString(6693)
            Me.MainToolStrip.Size = New System.Drawing.Size(750, 39)
            Me.MainToolStrip.TabIndex = 5
            Me.MainToolStrip.Text = StringTable.GetString(6693)
            '
            'RunToolButton
            '
            Me.RunToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.RunToolButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap11
            Me.RunToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.RunToolButton.Name = StringTable.GetString(6704)
            Me.RunToolButton.Size = New System.Drawing.Size(36, 36)
            Me.RunToolButton.Text = StringTable.GetString(5342)
            Me.RunToolButton.ToolTipText = StringTable.GetString(6725)
            '
            'ToolStripActionButton
            '
            Me.ToolStripActionButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.ToolStripActionButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap17
            Me.ToolStripActionButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.ToolStripActionButton.Name = StringTable.GetString(6747)
            Me.ToolStripActionButton.Size = New System.Drawing.Size(36, 36)
            Me.ToolStripActionButton.Text = StringTable.GetString(6767)
            Me.ToolStripActionButton.ToolTipText = StringTable.GetString(6784)
            '
            'ExportToolButton
            '
            Me.ExportToolButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.ExportToolButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap13
            Me.ExportToolButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.ExportToolButton.Name = StringTable.GetString(6808)
            Me.ExportToolButton.Size = New System.Drawing.Size(36, 36)
            Me.ExportToolButton.Text = StringTable.GetString(4337)
            Me.ExportToolButton.ToolTipText = StringTable.GetString(6829)
            '
            'MenuSeparator
            '
            Me.MenuSeparator.Name = StringTable.GetString(6853)
            Me.MenuSeparator.Size = New System.Drawing.Size(6, 39)
            '
            'HelpButton
            '
            Me.HelpButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.HelpButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap10
            Me.HelpButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.HelpButton.Name = StringTable.GetString(6873)
            Me.HelpButton.Size = New System.Drawing.Size(36, 36)
            Me.HelpButton.Text = StringTable.GetString(4337)
            Me.HelpButton.ToolTipText = StringTable.GetString(6893)
            '
            'ValidationProvider
            '
            Me.ValidationProvider.ContainerControl = Me
            '
            'TcevUser
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
            Me.Controls.Add(Me.LayoutPanel)
            Me.HelpProvider.SetHelpKeyword(Me, StringTable.GetString(6907))
            Me.HelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
            Me.MinimumSize = New System.Drawing.Size(750, 470)
            Me.Name = StringTable.GetString(6927)
            Me.HelpProvider.SetShowHelp(Me, True)
            Me.Size = New System.Drawing.Size(750, 470)
            Me.LayoutPanel.ResumeLayout(False)
            Me.LayoutPanel.PerformLayout()
            Me.MainSplitter.Panel1.ResumeLayout(False)
            Me.MainSplitter.Panel2.ResumeLayout(False)
            Me.MainSplitter.ResumeLayout(False)
            Me.MainTabControl.ResumeLayout(False)
            Me.InputTabPage.ResumeLayout(False)
            Me.OptionsGroup.ResumeLayout(False)
            Me.OptionsGroup.PerformLayout()
            Me.ResultGroup.ResumeLayout(False)
            Me.ResultGroup.PerformLayout()
            Me.LeftPanel.ResumeLayout(False)
            Me.LeftPanel.PerformLayout()
            Me.RightPanel.ResumeLayout(False)
            Me.RightPanel.PerformLayout()
            Me.SettingsGroup.ResumeLayout(False)
            Me.SettingsGroup.PerformLayout()
            Me.OutputTabPage.ResumeLayout(False)
            Me.OptionsGroup2.ResumeLayout(False)
            Me.ChartPanel.ResumeLayout(False)
            Me.ChartPanel.PerformLayout()
            Me.ValuesGroupBox.ResumeLayout(False)
            Me.ValuesGroupBox.PerformLayout()
            Me.SettingsPanel.ResumeLayout(False)
            Me.SettingsPanel.PerformLayout()
            Me.ParametersGroup.ResumeLayout(False)
            Me.ParametersGroup.PerformLayout()
            Me.MainTabs.ResumeLayout(False)
            Me.FirstTab.ResumeLayout(False)
            Me.SecondTab.ResumeLayout(False)
            Me.ResultsTabPage.ResumeLayout(False)
            Me.StatusBar.ResumeLayout(False)
            Me.StatusBar.PerformLayout()
            Me.MainToolStrip.ResumeLayout(False)
            Me.MainToolStrip.PerformLayout()
            CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

        End Sub

#End Region

    End Class

End Namespace
