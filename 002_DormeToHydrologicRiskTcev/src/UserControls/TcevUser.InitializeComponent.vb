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
            Me.Tcev0RadioButton = New System.Windows.Forms.RadioButton()
            Me.Tcev1RadioButton = New System.Windows.Forms.RadioButton()
            Me.Tcev2RadioButton = New System.Windows.Forms.RadioButton()
            Me.Tcev3RadioButton = New System.Windows.Forms.RadioButton()
            Me.GumbelRadioButton = New System.Windows.Forms.RadioButton()
            Me.ResultGroup = New System.Windows.Forms.GroupBox()
            Me.SetDecButton = New System.Windows.Forms.Button()
            Me.MediaTextBox = New System.Windows.Forms.TextBox()
            Me.LabelMedia = New System.Windows.Forms.Label()
            Me.LeftPanel = New System.Windows.Forms.Panel()
            Me.TitleLabel = New System.Windows.Forms.Label()
            Me.MaximumLabel = New System.Windows.Forms.Label()
            Me.T1TextBox = New System.Windows.Forms.TextBox()
            Me.L2TextBox = New System.Windows.Forms.TextBox()
            Me.MinimumLabel = New System.Windows.Forms.Label()
            Me.FirstInputTextBox = New System.Windows.Forms.TextBox()
            Me.ValueLabel = New System.Windows.Forms.Label()
            Me.ThirdInputTextBox = New System.Windows.Forms.TextBox()
            Me.UnitLabel = New System.Windows.Forms.Label()
            Me.T2TextBox = New System.Windows.Forms.TextBox()
            Me.StepLabel = New System.Windows.Forms.Label()
            Me.SecondInputTextBox = New System.Windows.Forms.TextBox()
            Me.RightPanel = New System.Windows.Forms.Panel()
            Me.SettingsGroup = New System.Windows.Forms.GroupBox()
            Me.ModeRadioOne = New System.Windows.Forms.RadioButton()
            Me.ModeRadioTwo = New System.Windows.Forms.RadioButton()
            Me.NoteLabel = New System.Windows.Forms.Label()
            Me.AlfaTextBox = New System.Windows.Forms.TextBox()
            Me.DescriptionLabel = New System.Windows.Forms.Label()
            Me.EpsilonTextBox = New System.Windows.Forms.TextBox()
            Me.OutputTabPage = New System.Windows.Forms.TabPage()
            Me.OptionsGroup2 = New System.Windows.Forms.GroupBox()
            Me.TcevDirettaPanel = New System.Windows.Forms.Panel()
            Me.ValuesGroupBox = New System.Windows.Forms.GroupBox()
            Me.SeriePar1RadioButton = New System.Windows.Forms.RadioButton()
            Me.SeriePar2RadioButton = New System.Windows.Forms.RadioButton()
            Me.SeriePar3RadioButton = New System.Windows.Forms.RadioButton()
            Me.TitleLabel2 = New System.Windows.Forms.Label()
            Me.UnitsLabel = New System.Windows.Forms.Label()
            Me.T1DirettaTextBox = New System.Windows.Forms.TextBox()
            Me.L2DirettaTextBox = New System.Windows.Forms.TextBox()
            Me.DepthLabel = New System.Windows.Forms.Label()
            Me.LsDirettaTextBox = New System.Windows.Forms.TextBox()
            Me.WidthLabel = New System.Windows.Forms.Label()
            Me.L1DirettaTextBox = New System.Windows.Forms.TextBox()
            Me.HeightLabel = New System.Windows.Forms.Label()
            Me.T2DirettaTextBox = New System.Windows.Forms.TextBox()
            Me.T2Label = New System.Windows.Forms.Label()
            Me.TsDirettaTextBox = New System.Windows.Forms.TextBox()
            Me.GumbelDirettaPanel = New System.Windows.Forms.Panel()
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
            Me.StopToolStripButton = New System.Windows.Forms.ToolStripButton()
            Me.ResetToolStripButton = New System.Windows.Forms.ToolStripButton()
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
            Me.TcevDirettaPanel.SuspendLayout()
            Me.ValuesGroupBox.SuspendLayout()
            Me.GumbelDirettaPanel.SuspendLayout()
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
            Me.OptionsGroup.Controls.Add(Me.Tcev0RadioButton)
            Me.OptionsGroup.Controls.Add(Me.Tcev1RadioButton)
            Me.OptionsGroup.Controls.Add(Me.Tcev2RadioButton)
            Me.OptionsGroup.Controls.Add(Me.Tcev3RadioButton)
            Me.OptionsGroup.Controls.Add(Me.GumbelRadioButton)
            Me.OptionsGroup.Location = New System.Drawing.Point(6, 6)
            Me.OptionsGroup.Name = StringTable.GetString(1082)
            Me.OptionsGroup.Size = New System.Drawing.Size(220, 90)
            Me.OptionsGroup.TabIndex = 0
            Me.OptionsGroup.TabStop = False
            Me.OptionsGroup.Text = StringTable.GetString(5358)
            '
            'Tcev0RadioButton
            '
            Me.Tcev0RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.Tcev0RadioButton, StringTable.GetString(5369))
            Me.HelpProvider.SetHelpNavigator(Me.Tcev0RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.Tcev0RadioButton.Location = New System.Drawing.Point(121, 65)
            Me.Tcev0RadioButton.Name = StringTable.GetString(5382)
            Me.HelpProvider.SetShowHelp(Me.Tcev0RadioButton, True)
            Me.Tcev0RadioButton.Size = New System.Drawing.Size(95, 17)
            Me.Tcev0RadioButton.TabIndex = 4
            Me.Tcev0RadioButton.Text = StringTable.GetString(5399)
            Me.Tcev0RadioButton.UseVisualStyleBackColor = True
            '
            'Tcev1RadioButton
            '
            Me.Tcev1RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.Tcev1RadioButton, StringTable.GetString(5414))
            Me.HelpProvider.SetHelpNavigator(Me.Tcev1RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.Tcev1RadioButton.Location = New System.Drawing.Point(121, 42)
            Me.Tcev1RadioButton.Name = StringTable.GetString(5427)
            Me.HelpProvider.SetShowHelp(Me.Tcev1RadioButton, True)
            Me.Tcev1RadioButton.Size = New System.Drawing.Size(95, 17)
            Me.Tcev1RadioButton.TabIndex = 3
            Me.Tcev1RadioButton.Text = StringTable.GetString(5444)
            Me.Tcev1RadioButton.UseVisualStyleBackColor = True
            '
            'Tcev2RadioButton
            '
            Me.Tcev2RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.Tcev2RadioButton, StringTable.GetString(5459))
            Me.HelpProvider.SetHelpNavigator(Me.Tcev2RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.Tcev2RadioButton.Location = New System.Drawing.Point(13, 65)
            Me.Tcev2RadioButton.Name = StringTable.GetString(5472)
            Me.HelpProvider.SetShowHelp(Me.Tcev2RadioButton, True)
            Me.Tcev2RadioButton.Size = New System.Drawing.Size(95, 17)
            Me.Tcev2RadioButton.TabIndex = 2
            Me.Tcev2RadioButton.Text = StringTable.GetString(5489)
            Me.Tcev2RadioButton.UseVisualStyleBackColor = True
            '
            'Tcev3RadioButton
            '
            Me.Tcev3RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.Tcev3RadioButton, StringTable.GetString(5504))
            Me.HelpProvider.SetHelpNavigator(Me.Tcev3RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.Tcev3RadioButton.Location = New System.Drawing.Point(13, 42)
            Me.Tcev3RadioButton.Name = StringTable.GetString(5517)
            Me.HelpProvider.SetShowHelp(Me.Tcev3RadioButton, True)
            Me.Tcev3RadioButton.Size = New System.Drawing.Size(95, 17)
            Me.Tcev3RadioButton.TabIndex = 1
            Me.Tcev3RadioButton.Text = StringTable.GetString(5534)
            Me.Tcev3RadioButton.UseVisualStyleBackColor = True
            '
            'GumbelRadioButton
            '
            Me.GumbelRadioButton.AutoSize = True
            Me.GumbelRadioButton.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.GumbelRadioButton, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.GumbelRadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.GumbelRadioButton.Location = New System.Drawing.Point(13, 19)
            Me.GumbelRadioButton.Name = StringTable.GetString(5565)
            Me.HelpProvider.SetShowHelp(Me.GumbelRadioButton, True)
            Me.GumbelRadioButton.Size = New System.Drawing.Size(61, 17)
            Me.GumbelRadioButton.TabIndex = 0
            Me.GumbelRadioButton.TabStop = True
            Me.GumbelRadioButton.Text = StringTable.GetString(5583)
            Me.GumbelRadioButton.UseVisualStyleBackColor = True
            '
            'ResultGroup
            '
            Me.ResultGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ResultGroup.Controls.Add(Me.SetDecButton)
            Me.ResultGroup.Controls.Add(Me.MediaTextBox)
            Me.ResultGroup.Controls.Add(Me.LabelMedia)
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
            'SetDecButton
            '
            Me.SetDecButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.SetDecButton.Enabled = False
            Me.SetDecButton.Location = New System.Drawing.Point(141, 242)
            Me.SetDecButton.Name = StringTable.GetString(5600)
            Me.HelpProvider.SetShowHelp(Me.SetDecButton, True)
            Me.SetDecButton.Size = New System.Drawing.Size(70, 23)
            Me.SetDecButton.TabIndex = 7
            Me.SetDecButton.Text = StringTable.GetString(61)
            Me.HelpToolTip.SetToolTip(Me.SetDecButton, StringTable.GetString(2660))
            Me.SetDecButton.UseVisualStyleBackColor = True
            '
            'MediaTextBox
            '
            Me.MediaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.MediaTextBox, StringTable.GetString(5504))
            Me.HelpProvider.SetHelpNavigator(Me.MediaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.MediaTextBox.Location = New System.Drawing.Point(105, 216)
            Me.MediaTextBox.Name = StringTable.GetString(4644)
            Me.HelpProvider.SetShowHelp(Me.MediaTextBox, True)
            Me.MediaTextBox.Size = New System.Drawing.Size(106, 20)
            Me.MediaTextBox.TabIndex = 0
            Me.MediaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'LabelMedia
            '
            Me.LabelMedia.AutoSize = True
            Me.LabelMedia.Location = New System.Drawing.Point(10, 219)
            Me.LabelMedia.Name = StringTable.GetString(5613)
            Me.LabelMedia.Size = New System.Drawing.Size(71, 13)
            Me.LabelMedia.TabIndex = 1
            Me.LabelMedia.Text = StringTable.GetString(4630)
            '
            'LeftPanel
            '
            Me.LeftPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.LeftPanel.Controls.Add(Me.TitleLabel)
            Me.LeftPanel.Controls.Add(Me.MaximumLabel)
            Me.LeftPanel.Controls.Add(Me.T1TextBox)
            Me.LeftPanel.Controls.Add(Me.L2TextBox)
            Me.LeftPanel.Controls.Add(Me.MinimumLabel)
            Me.LeftPanel.Controls.Add(Me.FirstInputTextBox)
            Me.LeftPanel.Controls.Add(Me.ValueLabel)
            Me.LeftPanel.Controls.Add(Me.ThirdInputTextBox)
            Me.LeftPanel.Controls.Add(Me.UnitLabel)
            Me.LeftPanel.Controls.Add(Me.T2TextBox)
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
            'T1TextBox
            '
            Me.T1TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.T1TextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.T1TextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.T1TextBox.Location = New System.Drawing.Point(102, 102)
            Me.T1TextBox.Name = StringTable.GetString(5666)
            Me.HelpProvider.SetShowHelp(Me.T1TextBox, True)
            Me.T1TextBox.Size = New System.Drawing.Size(106, 20)
            Me.T1TextBox.TabIndex = 3
            Me.T1TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'L2TextBox
            '
            Me.L2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.L2TextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.L2TextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.L2TextBox.Location = New System.Drawing.Point(102, 128)
            Me.L2TextBox.Name = StringTable.GetString(5676)
            Me.HelpProvider.SetShowHelp(Me.L2TextBox, True)
            Me.L2TextBox.Size = New System.Drawing.Size(106, 20)
            Me.L2TextBox.TabIndex = 4
            Me.L2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            'T2TextBox
            '
            Me.T2TextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.T2TextBox, StringTable.GetString(5624))
            Me.HelpProvider.SetHelpNavigator(Me.T2TextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.T2TextBox.Location = New System.Drawing.Point(102, 154)
            Me.T2TextBox.Name = StringTable.GetString(5726)
            Me.HelpProvider.SetShowHelp(Me.T2TextBox, True)
            Me.T2TextBox.Size = New System.Drawing.Size(106, 20)
            Me.T2TextBox.TabIndex = 5
            Me.T2TextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            Me.RightPanel.Controls.Add(Me.AlfaTextBox)
            Me.RightPanel.Controls.Add(Me.DescriptionLabel)
            Me.RightPanel.Controls.Add(Me.EpsilonTextBox)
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
            'AlfaTextBox
            '
            Me.AlfaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.AlfaTextBox, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.AlfaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.AlfaTextBox.Location = New System.Drawing.Point(102, 103)
            Me.AlfaTextBox.Name = StringTable.GetString(5877)
            Me.AlfaTextBox.ReadOnly = True
            Me.HelpProvider.SetShowHelp(Me.AlfaTextBox, True)
            Me.AlfaTextBox.Size = New System.Drawing.Size(106, 20)
            Me.AlfaTextBox.TabIndex = 0
            Me.AlfaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            'EpsilonTextBox
            '
            Me.EpsilonTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.EpsilonTextBox, StringTable.GetString(5549))
            Me.HelpProvider.SetHelpNavigator(Me.EpsilonTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.EpsilonTextBox.Location = New System.Drawing.Point(102, 129)
            Me.EpsilonTextBox.Name = StringTable.GetString(5897)
            Me.EpsilonTextBox.ReadOnly = True
            Me.HelpProvider.SetShowHelp(Me.EpsilonTextBox, True)
            Me.EpsilonTextBox.Size = New System.Drawing.Size(106, 20)
            Me.EpsilonTextBox.TabIndex = 0
            Me.EpsilonTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            Me.OptionsGroup2.Controls.Add(Me.TcevDirettaPanel)
            Me.OptionsGroup2.Controls.Add(Me.GumbelDirettaPanel)
            Me.OptionsGroup2.Location = New System.Drawing.Point(7, 62)
            Me.OptionsGroup2.Name = StringTable.GetString(5968)
            Me.OptionsGroup2.Size = New System.Drawing.Size(219, 309)
            Me.OptionsGroup2.TabIndex = 1
            Me.OptionsGroup2.TabStop = False
            Me.OptionsGroup2.Text = StringTable.GetString(5590)
            '
            'TcevDirettaPanel
            '
            Me.TcevDirettaPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.TcevDirettaPanel.Controls.Add(Me.ValuesGroupBox)
            Me.TcevDirettaPanel.Controls.Add(Me.TitleLabel2)
            Me.TcevDirettaPanel.Controls.Add(Me.UnitsLabel)
            Me.TcevDirettaPanel.Controls.Add(Me.T1DirettaTextBox)
            Me.TcevDirettaPanel.Controls.Add(Me.L2DirettaTextBox)
            Me.TcevDirettaPanel.Controls.Add(Me.DepthLabel)
            Me.TcevDirettaPanel.Controls.Add(Me.LsDirettaTextBox)
            Me.TcevDirettaPanel.Controls.Add(Me.WidthLabel)
            Me.TcevDirettaPanel.Controls.Add(Me.L1DirettaTextBox)
            Me.TcevDirettaPanel.Controls.Add(Me.HeightLabel)
            Me.TcevDirettaPanel.Controls.Add(Me.T2DirettaTextBox)
            Me.TcevDirettaPanel.Controls.Add(Me.T2Label)
            Me.TcevDirettaPanel.Controls.Add(Me.TsDirettaTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.TcevDirettaPanel, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.TcevDirettaPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.TcevDirettaPanel.Location = New System.Drawing.Point(7, 14)
            Me.TcevDirettaPanel.Name = StringTable.GetString(6001)
            Me.HelpProvider.SetShowHelp(Me.TcevDirettaPanel, True)
            Me.TcevDirettaPanel.Size = New System.Drawing.Size(206, 283)
            Me.TcevDirettaPanel.TabIndex = 0
            '
            'ValuesGroupBox
            '
            Me.ValuesGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.ValuesGroupBox.Controls.Add(Me.SeriePar1RadioButton)
            Me.ValuesGroupBox.Controls.Add(Me.SeriePar2RadioButton)
            Me.ValuesGroupBox.Controls.Add(Me.SeriePar3RadioButton)
            Me.ValuesGroupBox.Location = New System.Drawing.Point(6, 3)
            Me.ValuesGroupBox.Name = StringTable.GetString(6018)
            Me.ValuesGroupBox.Size = New System.Drawing.Size(197, 92)
            Me.ValuesGroupBox.TabIndex = 15
            Me.ValuesGroupBox.TabStop = False
            Me.ValuesGroupBox.Text = StringTable.GetString(6028)
            '
            'SeriePar1RadioButton
            '
            Me.SeriePar1RadioButton.AutoSize = True
            Me.SeriePar1RadioButton.Checked = True
            Me.HelpProvider.SetHelpKeyword(Me.SeriePar1RadioButton, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.SeriePar1RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.SeriePar1RadioButton.Location = New System.Drawing.Point(11, 19)
            Me.SeriePar1RadioButton.Name = StringTable.GetString(6043)
            Me.HelpProvider.SetShowHelp(Me.SeriePar1RadioButton, True)
            Me.SeriePar1RadioButton.Size = New System.Drawing.Size(89, 17)
            Me.SeriePar1RadioButton.TabIndex = 0
            Me.SeriePar1RadioButton.TabStop = True
            Me.SeriePar1RadioButton.Text = StringTable.GetString(6064)
            Me.SeriePar1RadioButton.UseVisualStyleBackColor = True
            '
            'SeriePar2RadioButton
            '
            Me.SeriePar2RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.SeriePar2RadioButton, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.SeriePar2RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.SeriePar2RadioButton.Location = New System.Drawing.Point(11, 42)
            Me.SeriePar2RadioButton.Name = StringTable.GetString(6079)
            Me.HelpProvider.SetShowHelp(Me.SeriePar2RadioButton, True)
            Me.SeriePar2RadioButton.Size = New System.Drawing.Size(93, 17)
            Me.SeriePar2RadioButton.TabIndex = 0
            Me.SeriePar2RadioButton.Text = StringTable.GetString(6100)
            Me.SeriePar2RadioButton.UseVisualStyleBackColor = True
            '
            'SeriePar3RadioButton
            '
            Me.SeriePar3RadioButton.AutoSize = True
            Me.HelpProvider.SetHelpKeyword(Me.SeriePar3RadioButton, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.SeriePar3RadioButton, System.Windows.Forms.HelpNavigator.Topic)
            Me.SeriePar3RadioButton.Location = New System.Drawing.Point(11, 65)
            Me.SeriePar3RadioButton.Name = StringTable.GetString(6115)
            Me.HelpProvider.SetShowHelp(Me.SeriePar3RadioButton, True)
            Me.SeriePar3RadioButton.Size = New System.Drawing.Size(158, 17)
            Me.SeriePar3RadioButton.TabIndex = 0
            Me.SeriePar3RadioButton.Text = StringTable.GetString(6136)
            Me.SeriePar3RadioButton.UseVisualStyleBackColor = True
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
            'T1DirettaTextBox
            '
            Me.T1DirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.T1DirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.T1DirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.T1DirettaTextBox.Location = New System.Drawing.Point(108, 189)
            Me.T1DirettaTextBox.Name = StringTable.GetString(6175)
            Me.HelpProvider.SetShowHelp(Me.T1DirettaTextBox, True)
            Me.T1DirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.T1DirettaTextBox.TabIndex = 3
            Me.T1DirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'L2DirettaTextBox
            '
            Me.L2DirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.L2DirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.L2DirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.L2DirettaTextBox.Location = New System.Drawing.Point(108, 215)
            Me.L2DirettaTextBox.Name = StringTable.GetString(6192)
            Me.HelpProvider.SetShowHelp(Me.L2DirettaTextBox, True)
            Me.L2DirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.L2DirettaTextBox.TabIndex = 4
            Me.L2DirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            'LsDirettaTextBox
            '
            Me.LsDirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.LsDirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.LsDirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.LsDirettaTextBox.Location = New System.Drawing.Point(108, 101)
            Me.LsDirettaTextBox.Name = StringTable.GetString(6217)
            Me.HelpProvider.SetShowHelp(Me.LsDirettaTextBox, True)
            Me.LsDirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.LsDirettaTextBox.TabIndex = 0
            Me.LsDirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            'L1DirettaTextBox
            '
            Me.L1DirettaTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.HelpProvider.SetHelpKeyword(Me.L1DirettaTextBox, StringTable.GetString(5978))
            Me.HelpProvider.SetHelpNavigator(Me.L1DirettaTextBox, System.Windows.Forms.HelpNavigator.Topic)
            Me.L1DirettaTextBox.Location = New System.Drawing.Point(108, 163)
            Me.L1DirettaTextBox.Name = StringTable.GetString(6242)
            Me.HelpProvider.SetShowHelp(Me.L1DirettaTextBox, True)
            Me.L1DirettaTextBox.Size = New System.Drawing.Size(95, 20)
            Me.L1DirettaTextBox.TabIndex = 2
            Me.L1DirettaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
            'GumbelDirettaPanel
            '
            Me.GumbelDirettaPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
            Me.GumbelDirettaPanel.Controls.Add(Me.TsLabel)
            Me.GumbelDirettaPanel.Controls.Add(Me.AlfaDirettaTextBox)
            Me.GumbelDirettaPanel.Controls.Add(Me.AlfaLabel)
            Me.GumbelDirettaPanel.Controls.Add(Me.EpsilonDirettaTextBox)
            Me.HelpProvider.SetHelpKeyword(Me.GumbelDirettaPanel, StringTable.GetString(6309))
            Me.HelpProvider.SetHelpNavigator(Me.GumbelDirettaPanel, System.Windows.Forms.HelpNavigator.Topic)
            Me.GumbelDirettaPanel.Location = New System.Drawing.Point(8, 15)
            Me.GumbelDirettaPanel.Name = StringTable.GetString(6329)
            Me.HelpProvider.SetShowHelp(Me.GumbelDirettaPanel, True)
            Me.GumbelDirettaPanel.Size = New System.Drawing.Size(206, 283)
            Me.GumbelDirettaPanel.TabIndex = 1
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
            Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RunToolButton, Me.StopToolStripButton, Me.ResetToolStripButton, Me.MenuSeparator, Me.HelpButton})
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
            'StopToolStripButton
            '
            Me.StopToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.StopToolStripButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap17
            Me.StopToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.StopToolStripButton.Name = StringTable.GetString(6747)
            Me.StopToolStripButton.Size = New System.Drawing.Size(36, 36)
            Me.StopToolStripButton.Text = StringTable.GetString(6767)
            Me.StopToolStripButton.ToolTipText = StringTable.GetString(6784)
            '
            'ResetToolStripButton
            '
            Me.ResetToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
            Me.ResetToolStripButton.Image = Global.DormeTo.HydrologicRisk.Tcev.My.Resources.Resources.Bitmap13
            Me.ResetToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
            Me.ResetToolStripButton.Name = StringTable.GetString(6808)
            Me.ResetToolStripButton.Size = New System.Drawing.Size(36, 36)
            Me.ResetToolStripButton.Text = StringTable.GetString(4337)
            Me.ResetToolStripButton.ToolTipText = StringTable.GetString(6829)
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
            Me.TcevDirettaPanel.ResumeLayout(False)
            Me.TcevDirettaPanel.PerformLayout()
            Me.ValuesGroupBox.ResumeLayout(False)
            Me.ValuesGroupBox.PerformLayout()
            Me.GumbelDirettaPanel.ResumeLayout(False)
            Me.GumbelDirettaPanel.PerformLayout()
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
