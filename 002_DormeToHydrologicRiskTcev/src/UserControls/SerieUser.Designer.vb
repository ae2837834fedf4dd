Namespace UserControls
Partial Public Class SerieUser
    Inherits System.Windows.Forms.UserControl

    Private _components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SerieUser))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel
        Me.DataNavigator = New System.Windows.Forms.BindingNavigator(Me._components)
        Me.PositionLabel = New System.Windows.Forms.ToolStripLabel
        Me.MoveFirstButton = New System.Windows.Forms.ToolStripButton
        Me.MovePreviousButton = New System.Windows.Forms.ToolStripButton
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.PositionTextBox = New System.Windows.Forms.ToolStripTextBox
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MoveNextButton = New System.Windows.Forms.ToolStripButton
        Me.MoveLastButton = New System.Windows.Forms.ToolStripButton
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.AddButton = New System.Windows.Forms.ToolStripButton
        Me.DeleteButton = New System.Windows.Forms.ToolStripButton
        Me.FourthSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.ImportButton = New System.Windows.Forms.ToolStripButton
        Me.ExportButton = New System.Windows.Forms.ToolStripButton
        Me.RefreshButton = New System.Windows.Forms.ToolStripButton
        Me.CloseButton = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.SeriesListBox = New System.Windows.Forms.ListBox
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel
        Me.SortAscButton = New System.Windows.Forms.Button
        Me.SortDescButton = New System.Windows.Forms.Button
        Me.ChartLayout = New System.Windows.Forms.TableLayoutPanel
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.NameLabel = New System.Windows.Forms.Label
        Me.DimTextBox = New System.Windows.Forms.TextBox
        Me.UnitLabel = New System.Windows.Forms.Label
        Me.MinTextBox = New System.Windows.Forms.TextBox
        Me.MaxTextBox = New System.Windows.Forms.TextBox
        Me.StartLabel = New System.Windows.Forms.Label
        Me.EndLabel = New System.Windows.Forms.Label
        Me.MediaTextBox = New System.Windows.Forms.TextBox
        Me.CountLabel = New System.Windows.Forms.Label
        Me.SqmTextBox = New System.Windows.Forms.TextBox
        Me.MinLabel = New System.Windows.Forms.Label
        Me.MaxLabel = New System.Windows.Forms.Label
        Me.CoeffVarTextBox = New System.Windows.Forms.TextBox
        Me.AsimmetriaTextBox = New System.Windows.Forms.TextBox
        Me.DescriptionLabel = New System.Windows.Forms.Label
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel
        Me.EditButton = New System.Windows.Forms.Button
        Me.ConfirmButton = New System.Windows.Forms.Button
        Me.CurrTextBox = New System.Windows.Forms.TextBox
        Me.CancelButton = New System.Windows.Forms.Button
        Me.DecMinButton = New System.Windows.Forms.Button
        Me.DecMaxButton = New System.Windows.Forms.Button
        Me.DecMediaButton = New System.Windows.Forms.Button
        Me.DecDevStdButton = New System.Windows.Forms.Button
        Me.DecCoeffVarButton = New System.Windows.Forms.Button
        Me.DecAsimmetriaButton = New System.Windows.Forms.Button
        Me.DecDatoButton = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.DataSource = New System.Windows.Forms.BindingSource(Me._components)
        Me.HelpToolTip = New System.Windows.Forms.ToolTip(Me._components)
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.MainLayout.SuspendLayout()
        CType(Me.DataNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataNavigator.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.ChartLayout.SuspendLayout()
        Me.ButtonLayout.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.DataNavigator, 0, 0)
        Me.MainLayout.Controls.Add(Me.SplitContainer1, 0, 1)
        Me.MainLayout.Controls.Add(Me.StatusStrip1, 0, 2)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Name = "MainLayout"
        Me.MainLayout.RowCount = 3
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.MainLayout.Size = New System.Drawing.Size(440, 325)
        Me.MainLayout.TabIndex = 0
        '
        'DataNavigator
        '
        Me.DataNavigator.AddNewItem = Nothing
        Me.DataNavigator.CountItem = Me.PositionLabel
        Me.DataNavigator.DeleteItem = Nothing
        Me.DataNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoveFirstButton, Me.MovePreviousButton, Me.FirstSeparator, Me.PositionTextBox, Me.PositionLabel, Me.SecondSeparator, Me.MoveNextButton, Me.MoveLastButton, Me.ThirdSeparator, Me.AddButton, Me.DeleteButton, Me.FourthSeparator, Me.ImportButton, Me.ExportButton, Me.RefreshButton, Me.CloseButton})
        Me.DataNavigator.Location = New System.Drawing.Point(0, 0)
        Me.DataNavigator.MoveFirstItem = Me.MoveFirstButton
        Me.DataNavigator.MoveLastItem = Me.MoveLastButton
        Me.DataNavigator.MoveNextItem = Me.MoveNextButton
        Me.DataNavigator.MovePreviousItem = Me.MovePreviousButton
        Me.DataNavigator.Name = "DataNavigator"
        Me.DataNavigator.PositionItem = Me.PositionTextBox
        Me.DataNavigator.Size = New System.Drawing.Size(440, 25)
        Me.DataNavigator.TabIndex = 0
        Me.DataNavigator.Text = "DataNavigator"
        '
        'PositionLabel
        '
        Me.PositionLabel.Name = "PositionLabel"
        Me.PositionLabel.Size = New System.Drawing.Size(34, 22)
        Me.PositionLabel.Text = StringTable.rb(3422)
        Me.PositionLabel.ToolTipText = StringTable.rb(3429)
        '
        'MoveFirstButton
        '
        Me.MoveFirstButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveFirstButton.Image = CType(resources.GetObject("MoveFirstButton.Image"), System.Drawing.Image)
        Me.MoveFirstButton.Name = "MoveFirstButton"
        Me.MoveFirstButton.RightToLeftAutoMirrorImage = True
        Me.MoveFirstButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveFirstButton.Text = "Move first"
        '
        'MovePreviousButton
        '
        Me.MovePreviousButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MovePreviousButton.Image = CType(resources.GetObject("MovePreviousButton.Image"), System.Drawing.Image)
        Me.MovePreviousButton.Name = "MovePreviousButton"
        Me.MovePreviousButton.RightToLeftAutoMirrorImage = True
        Me.MovePreviousButton.Size = New System.Drawing.Size(23, 22)
        Me.MovePreviousButton.Text = "Move previous"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'PositionTextBox
        '
        Me.PositionTextBox.AccessibleName = StringTable.rb(3661)
        Me.PositionTextBox.AutoSize = False
        Me.PositionTextBox.Name = "PositionTextBox"
        Me.PositionTextBox.Size = New System.Drawing.Size(50, 21)
        Me.PositionTextBox.Text = StringTable.rb(1555)
        Me.PositionTextBox.ToolTipText = StringTable.rb(3700)
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'MoveNextButton
        '
        Me.MoveNextButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveNextButton.Image = CType(resources.GetObject("MoveNextButton.Image"), System.Drawing.Image)
        Me.MoveNextButton.Name = "MoveNextButton"
        Me.MoveNextButton.RightToLeftAutoMirrorImage = True
        Me.MoveNextButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveNextButton.Text = "Move next"
        '
        'MoveLastButton
        '
        Me.MoveLastButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MoveLastButton.Image = CType(resources.GetObject("MoveLastButton.Image"), System.Drawing.Image)
        Me.MoveLastButton.Name = "MoveLastButton"
        Me.MoveLastButton.RightToLeftAutoMirrorImage = True
        Me.MoveLastButton.Size = New System.Drawing.Size(23, 22)
        Me.MoveLastButton.Text = "Move last"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ThirdSeparator"
        Me.ThirdSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'AddButton
        '
        Me.AddButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AddButton.Image = CType(resources.GetObject("AddButton.Image"), System.Drawing.Image)
        Me.AddButton.Name = "AddButton"
        Me.AddButton.RightToLeftAutoMirrorImage = True
        Me.AddButton.Size = New System.Drawing.Size(23, 22)
        Me.AddButton.Text = StringTable.rb(4002)
        Me.AddButton.ToolTipText = StringTable.rb(4017)
        '
        'DeleteButton
        '
        Me.DeleteButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteButton.Image = CType(resources.GetObject("DeleteButton.Image"), System.Drawing.Image)
        Me.DeleteButton.Name = "DeleteButton"
        Me.DeleteButton.RightToLeftAutoMirrorImage = True
        Me.DeleteButton.Size = New System.Drawing.Size(23, 22)
        Me.DeleteButton.Text = StringTable.rb(4097)
        Me.DeleteButton.ToolTipText = StringTable.rb(4105)
        '
        'FourthSeparator
        '
        Me.FourthSeparator.Name = "FourthSeparator"
        Me.FourthSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ImportButton
        '
        Me.ImportButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportButton.Image = CType(resources.GetObject("ImportButton.Image"), System.Drawing.Image)
        Me.ImportButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(23, 22)
        Me.ImportButton.Text = "Export table"
        '
        'ExportButton
        '
        Me.ExportButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportButton.Image = CType(resources.GetObject("ExportButton.Image"), System.Drawing.Image)
        Me.ExportButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(23, 22)
        Me.ExportButton.Text = "Empty Table"
        '
        'RefreshButton
        '
        Me.RefreshButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.RefreshButton.Image = CType(resources.GetObject("RefreshButton.Image"), System.Drawing.Image)
        Me.RefreshButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(23, 22)
        Me.RefreshButton.Text = "ToolStripButton4"
        Me.RefreshButton.Visible = False
        '
        'CloseButton
        '
        Me.CloseButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CloseButton.Image = My.Resources.Resources.Bitmap04
        Me.CloseButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(23, 22)
        Me.CloseButton.Text = "Delete"
        Me.CloseButton.ToolTipText = StringTable.rb(4354)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 28)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel4)
        Me.SplitContainer1.Panel1MinSize = 100
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ChartLayout)
        Me.SplitContainer1.Panel2MinSize = 100
        Me.SplitContainer1.Size = New System.Drawing.Size(434, 272)
        Me.SplitContainer1.SplitterDistance = 111
        Me.SplitContainer1.TabIndex = 5
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.SeriesListBox, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(111, 272)
        Me.TableLayoutPanel4.TabIndex = 4
        '
        'SeriesListBox
        '
        Me.SeriesListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SeriesListBox.FormatString = "N6"
        Me.SeriesListBox.FormattingEnabled = True
        Me.SeriesListBox.Location = New System.Drawing.Point(3, 33)
        Me.SeriesListBox.Name = "SeriesListBox"
        Me.SeriesListBox.Size = New System.Drawing.Size(105, 225)
        Me.SeriesListBox.TabIndex = 2
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.SortAscButton, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.SortDescButton, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 3)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(111, 27)
        Me.TableLayoutPanel5.TabIndex = 3
        '
        'SortAscButton
        '
        Me.SortAscButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SortAscButton.Image = My.Resources.Resources.Bitmap15
        Me.SortAscButton.Location = New System.Drawing.Point(0, 1)
        Me.SortAscButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SortAscButton.Name = "SortAscButton"
        Me.SortAscButton.Size = New System.Drawing.Size(55, 24)
        Me.SortAscButton.TabIndex = 8
        Me.HelpToolTip.SetToolTip(Me.SortAscButton, "Click this button to send data to Cor.Test")
        Me.SortAscButton.UseVisualStyleBackColor = True
        '
        'SortDescButton
        '
        Me.SortDescButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SortDescButton.Image = My.Resources.Resources.Bitmap16
        Me.SortDescButton.Location = New System.Drawing.Point(55, 1)
        Me.SortDescButton.Margin = New System.Windows.Forms.Padding(0)
        Me.SortDescButton.Name = "SortDescButton"
        Me.SortDescButton.Size = New System.Drawing.Size(56, 24)
        Me.SortDescButton.TabIndex = 8
        Me.HelpToolTip.SetToolTip(Me.SortDescButton, "Click this button to export the selected table in a Dormeto file *.sof")
        Me.SortDescButton.UseVisualStyleBackColor = True
        '
        'ChartLayout
        '
        Me.ChartLayout.AutoScroll = True
        Me.ChartLayout.ColumnCount = 3
        Me.ChartLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.ChartLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ChartLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.ChartLayout.Controls.Add(Me.TitleLabel, 0, 0)
        Me.ChartLayout.Controls.Add(Me.NameLabel, 0, 4)
        Me.ChartLayout.Controls.Add(Me.DimTextBox, 1, 4)
        Me.ChartLayout.Controls.Add(Me.UnitLabel, 0, 5)
        Me.ChartLayout.Controls.Add(Me.MinTextBox, 1, 5)
        Me.ChartLayout.Controls.Add(Me.MaxTextBox, 1, 6)
        Me.ChartLayout.Controls.Add(Me.StartLabel, 0, 6)
        Me.ChartLayout.Controls.Add(Me.EndLabel, 0, 7)
        Me.ChartLayout.Controls.Add(Me.MediaTextBox, 1, 7)
        Me.ChartLayout.Controls.Add(Me.CountLabel, 0, 8)
        Me.ChartLayout.Controls.Add(Me.SqmTextBox, 1, 8)
        Me.ChartLayout.Controls.Add(Me.MinLabel, 0, 9)
        Me.ChartLayout.Controls.Add(Me.MaxLabel, 0, 10)
        Me.ChartLayout.Controls.Add(Me.CoeffVarTextBox, 1, 9)
        Me.ChartLayout.Controls.Add(Me.AsimmetriaTextBox, 1, 10)
        Me.ChartLayout.Controls.Add(Me.DescriptionLabel, 0, 2)
        Me.ChartLayout.Controls.Add(Me.ButtonLayout, 1, 2)
        Me.ChartLayout.Controls.Add(Me.DecMinButton, 2, 5)
        Me.ChartLayout.Controls.Add(Me.DecMaxButton, 2, 6)
        Me.ChartLayout.Controls.Add(Me.DecMediaButton, 2, 7)
        Me.ChartLayout.Controls.Add(Me.DecDevStdButton, 2, 8)
        Me.ChartLayout.Controls.Add(Me.DecCoeffVarButton, 2, 9)
        Me.ChartLayout.Controls.Add(Me.DecAsimmetriaButton, 2, 10)
        Me.ChartLayout.Controls.Add(Me.DecDatoButton, 2, 2)
        Me.ChartLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartLayout.Location = New System.Drawing.Point(0, 0)
        Me.ChartLayout.Name = "ChartLayout"
        Me.ChartLayout.RowCount = 12
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 5.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.ChartLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.ChartLayout.Size = New System.Drawing.Size(319, 272)
        Me.ChartLayout.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TitleLabel.AutoSize = True
        Me.ChartLayout.SetColumnSpan(Me.TitleLabel, 3)
        Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TitleLabel.ForeColor = System.Drawing.Color.MidnightBlue
        Me.TitleLabel.Location = New System.Drawing.Point(3, 8)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(110, 13)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = StringTable.rb(4529)
        '
        'NameLabel
        '
        Me.NameLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.NameLabel.AutoSize = True
        Me.NameLabel.Location = New System.Drawing.Point(3, 76)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(90, 13)
        Me.NameLabel.TabIndex = 1
        Me.NameLabel.Text = "Non rappresen"
        '
        'DimTextBox
        '
        Me.DimTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.DimTextBox.Location = New System.Drawing.Point(199, 73)
        Me.DimTextBox.Name = "DimTextBox"
        Me.DimTextBox.ReadOnly = True
        Me.DimTextBox.Size = New System.Drawing.Size(87, 20)
        Me.DimTextBox.TabIndex = 2
        Me.DimTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UnitLabel
        '
        Me.UnitLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(3, 101)
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLabel.Size = New System.Drawing.Size(75, 13)
        Me.UnitLabel.TabIndex = 1
        Me.UnitLabel.Text = "Parametro scala"
        '
        'MinTextBox
        '
        Me.MinTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MinTextBox.Location = New System.Drawing.Point(199, 98)
        Me.MinTextBox.Name = "MinTextBox"
        Me.MinTextBox.ReadOnly = True
        Me.MinTextBox.Size = New System.Drawing.Size(87, 20)
        Me.MinTextBox.TabIndex = 2
        Me.MinTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MaxTextBox
        '
        Me.MaxTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MaxTextBox.Location = New System.Drawing.Point(199, 123)
        Me.MaxTextBox.Name = "MaxTextBox"
        Me.MaxTextBox.ReadOnly = True
        Me.MaxTextBox.Size = New System.Drawing.Size(87, 20)
        Me.MaxTextBox.TabIndex = 2
        Me.MaxTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'StartLabel
        '
        Me.StartLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StartLabel.AutoSize = True
        Me.StartLabel.Location = New System.Drawing.Point(3, 126)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(83, 13)
        Me.StartLabel.TabIndex = 1
        Me.StartLabel.Text = "Scarto quadr"
        '
        'EndLabel
        '
        Me.EndLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.EndLabel.AutoSize = True
        Me.EndLabel.Location = New System.Drawing.Point(3, 151)
        Me.EndLabel.Name = "EndLabel"
        Me.EndLabel.Size = New System.Drawing.Size(71, 13)
        Me.EndLabel.TabIndex = 1
        Me.EndLabel.Text = "Coeff asimm"
        '
        'MediaTextBox
        '
        Me.MediaTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.MediaTextBox.Location = New System.Drawing.Point(199, 148)
        Me.MediaTextBox.Name = "MediaTextBox"
        Me.MediaTextBox.ReadOnly = True
        Me.MediaTextBox.Size = New System.Drawing.Size(87, 20)
        Me.MediaTextBox.TabIndex = 2
        Me.MediaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CountLabel
        '
        Me.CountLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CountLabel.AutoSize = True
        Me.CountLabel.Location = New System.Drawing.Point(3, 176)
        Me.CountLabel.Name = "CountLabel"
        Me.CountLabel.Size = New System.Drawing.Size(77, 13)
        Me.CountLabel.TabIndex = 1
        Me.CountLabel.Text = "Media Annua"
        '
        'SqmTextBox
        '
        Me.SqmTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.SqmTextBox.Location = New System.Drawing.Point(199, 173)
        Me.SqmTextBox.Name = "SqmTextBox"
        Me.SqmTextBox.ReadOnly = True
        Me.SqmTextBox.Size = New System.Drawing.Size(87, 20)
        Me.SqmTextBox.TabIndex = 2
        Me.SqmTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MinLabel
        '
        Me.MinLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.MinLabel.AutoSize = True
        Me.MinLabel.Location = New System.Drawing.Point(3, 201)
        Me.MinLabel.Name = "MinLabel"
        Me.MinLabel.Size = New System.Drawing.Size(89, 13)
        Me.MinLabel.TabIndex = 1
        Me.MinLabel.Text = "Notazione media"
        '
        'MaxLabel
        '
        Me.MaxLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.MaxLabel.AutoSize = True
        Me.MaxLabel.Location = New System.Drawing.Point(3, 226)
        Me.MaxLabel.Name = "MaxLabel"
        Me.MaxLabel.Size = New System.Drawing.Size(90, 13)
        Me.MaxLabel.TabIndex = 1
        Me.MaxLabel.Text = StringTable.rb(4702)
        '
        'CoeffVarTextBox
        '
        Me.CoeffVarTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.CoeffVarTextBox.Location = New System.Drawing.Point(199, 198)
        Me.CoeffVarTextBox.Name = "CoeffVarTextBox"
        Me.CoeffVarTextBox.ReadOnly = True
        Me.CoeffVarTextBox.Size = New System.Drawing.Size(87, 20)
        Me.CoeffVarTextBox.TabIndex = 2
        Me.CoeffVarTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'AsimmetriaTextBox
        '
        Me.AsimmetriaTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.AsimmetriaTextBox.Location = New System.Drawing.Point(199, 223)
        Me.AsimmetriaTextBox.Name = "AsimmetriaTextBox"
        Me.AsimmetriaTextBox.ReadOnly = True
        Me.AsimmetriaTextBox.Size = New System.Drawing.Size(87, 20)
        Me.AsimmetriaTextBox.TabIndex = 2
        Me.AsimmetriaTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DescriptionLabel
        '
        Me.DescriptionLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.DescriptionLabel.AutoSize = True
        Me.DescriptionLabel.Location = New System.Drawing.Point(3, 43)
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionLabel.Size = New System.Drawing.Size(96, 13)
        Me.DescriptionLabel.TabIndex = 1
        Me.DescriptionLabel.Text = "Analisi:"
        '
        'ButtonLayout
        '
        Me.ButtonLayout.ColumnCount = 4
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonLayout.Controls.Add(Me.EditButton, 0, 0)
        Me.ButtonLayout.Controls.Add(Me.ConfirmButton, 1, 0)
        Me.ButtonLayout.Controls.Add(Me.CurrTextBox, 3, 0)
        Me.ButtonLayout.Controls.Add(Me.CancelButton, 2, 0)
        Me.ButtonLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonLayout.Location = New System.Drawing.Point(102, 35)
        Me.ButtonLayout.Margin = New System.Windows.Forms.Padding(0, 0, 1, 0)
        Me.ButtonLayout.Name = "ButtonLayout"
        Me.ButtonLayout.RowCount = 1
        Me.ButtonLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.ButtonLayout.Size = New System.Drawing.Size(186, 30)
        Me.ButtonLayout.TabIndex = 6
        '
        'EditButton
        '
        Me.EditButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EditButton.Image = My.Resources.Resources.Bitmap07
        Me.EditButton.Location = New System.Drawing.Point(1, 2)
        Me.EditButton.Margin = New System.Windows.Forms.Padding(1)
        Me.EditButton.Name = "EditButton"
        Me.EditButton.Size = New System.Drawing.Size(26, 26)
        Me.EditButton.TabIndex = 4
        Me.HelpToolTip.SetToolTip(Me.EditButton, StringTable.rb(4810))
        Me.EditButton.UseVisualStyleBackColor = True
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ConfirmButton.Image = My.Resources.Resources.Bitmap03
        Me.ConfirmButton.Location = New System.Drawing.Point(29, 2)
        Me.ConfirmButton.Margin = New System.Windows.Forms.Padding(1)
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.ConfirmButton.Size = New System.Drawing.Size(26, 26)
        Me.ConfirmButton.TabIndex = 5
        Me.HelpToolTip.SetToolTip(Me.ConfirmButton, "Click this button to update the chart")
        Me.ConfirmButton.UseVisualStyleBackColor = True
        '
        'CurrTextBox
        '
        Me.CurrTextBox.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.CurrTextBox.Location = New System.Drawing.Point(97, 5)
        Me.CurrTextBox.Name = "CurrTextBox"
        Me.CurrTextBox.ReadOnly = True
        Me.CurrTextBox.Size = New System.Drawing.Size(86, 20)
        Me.CurrTextBox.TabIndex = 3
        Me.CurrTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CancelButton.Image = My.Resources.Resources.Bitmap05
        Me.CancelButton.Location = New System.Drawing.Point(57, 2)
        Me.CancelButton.Margin = New System.Windows.Forms.Padding(1)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(26, 26)
        Me.CancelButton.TabIndex = 5
        Me.HelpToolTip.SetToolTip(Me.CancelButton, "Click this button to analyze data")
        Me.CancelButton.UseVisualStyleBackColor = True
        '
        'DecMinButton
        '
        Me.DecMinButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecMinButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecMinButton.Location = New System.Drawing.Point(290, 98)
        Me.DecMinButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecMinButton.Name = "DecMinButton"
        Me.DecMinButton.Size = New System.Drawing.Size(28, 19)
        Me.DecMinButton.TabIndex = 7
        Me.DecMinButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecMinButton, "Click This button to add a value")
        Me.DecMinButton.UseVisualStyleBackColor = True
        '
        'DecMaxButton
        '
        Me.DecMaxButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecMaxButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecMaxButton.Location = New System.Drawing.Point(290, 123)
        Me.DecMaxButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecMaxButton.Name = "DecMaxButton"
        Me.DecMaxButton.Size = New System.Drawing.Size(28, 19)
        Me.DecMaxButton.TabIndex = 7
        Me.DecMaxButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecMaxButton, "Click This button to add a value")
        Me.DecMaxButton.UseVisualStyleBackColor = True
        '
        'DecMediaButton
        '
        Me.DecMediaButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecMediaButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecMediaButton.Location = New System.Drawing.Point(290, 148)
        Me.DecMediaButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecMediaButton.Name = "DecMediaButton"
        Me.DecMediaButton.Size = New System.Drawing.Size(28, 19)
        Me.DecMediaButton.TabIndex = 7
        Me.DecMediaButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecMediaButton, "Click This button to add a value")
        Me.DecMediaButton.UseVisualStyleBackColor = True
        '
        'DecDevStdButton
        '
        Me.DecDevStdButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecDevStdButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecDevStdButton.Location = New System.Drawing.Point(290, 173)
        Me.DecDevStdButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecDevStdButton.Name = "DecDevStdButton"
        Me.DecDevStdButton.Size = New System.Drawing.Size(28, 19)
        Me.DecDevStdButton.TabIndex = 7
        Me.DecDevStdButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecDevStdButton, "Click This button to add a value")
        Me.DecDevStdButton.UseVisualStyleBackColor = True
        '
        'DecCoeffVarButton
        '
        Me.DecCoeffVarButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecCoeffVarButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecCoeffVarButton.Location = New System.Drawing.Point(290, 198)
        Me.DecCoeffVarButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecCoeffVarButton.Name = "DecCoeffVarButton"
        Me.DecCoeffVarButton.Size = New System.Drawing.Size(28, 19)
        Me.DecCoeffVarButton.TabIndex = 7
        Me.DecCoeffVarButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecCoeffVarButton, "Click This button to add a value")
        Me.DecCoeffVarButton.UseVisualStyleBackColor = True
        '
        'DecAsimmetriaButton
        '
        Me.DecAsimmetriaButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecAsimmetriaButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecAsimmetriaButton.Location = New System.Drawing.Point(290, 223)
        Me.DecAsimmetriaButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecAsimmetriaButton.Name = "DecAsimmetriaButton"
        Me.DecAsimmetriaButton.Size = New System.Drawing.Size(28, 19)
        Me.DecAsimmetriaButton.TabIndex = 7
        Me.DecAsimmetriaButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecAsimmetriaButton, "Click This button to add a value")
        Me.DecAsimmetriaButton.UseVisualStyleBackColor = True
        '
        'DecDatoButton
        '
        Me.DecDatoButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DecDatoButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DecDatoButton.Location = New System.Drawing.Point(290, 40)
        Me.DecDatoButton.Margin = New System.Windows.Forms.Padding(1)
        Me.DecDatoButton.Name = "DecDatoButton"
        Me.DecDatoButton.Size = New System.Drawing.Size(28, 19)
        Me.DecDatoButton.TabIndex = 7
        Me.DecDatoButton.Text = "..."
        Me.HelpToolTip.SetToolTip(Me.DecDatoButton, "Click This button to add a value")
        Me.DecDatoButton.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 303)
        Me.StatusStrip1.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(434, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.DarkBlue
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'SerieUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.HelpProvider1.SetHelpKeyword(Me, "hid_37_usercontrol_serie")
        Me.HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.MinimumSize = New System.Drawing.Size(400, 325)
        Me.Name = "SerieUser"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Size = New System.Drawing.Size(440, 325)
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        CType(Me.DataNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataNavigator.ResumeLayout(False)
        Me.DataNavigator.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.ChartLayout.ResumeLayout(False)
        Me.ChartLayout.PerformLayout()
        Me.ButtonLayout.ResumeLayout(False)
        Me.ButtonLayout.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DataSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents AddButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PositionLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DeleteButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveFirstButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MovePreviousButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PositionTextBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MoveNextButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MoveLastButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SeriesListBox As System.Windows.Forms.ListBox
    Friend WithEvents ChartLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents DimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents MinTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaxTextBox As System.Windows.Forms.TextBox
    Friend WithEvents StartLabel As System.Windows.Forms.Label
    Friend WithEvents EndLabel As System.Windows.Forms.Label
    Friend WithEvents MediaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents SqmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinLabel As System.Windows.Forms.Label
    Friend WithEvents MaxLabel As System.Windows.Forms.Label
    Friend WithEvents CoeffVarTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AsimmetriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CurrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents FourthSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents RefreshButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents CloseButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DecMinButton As System.Windows.Forms.Button
    Friend WithEvents DecMaxButton As System.Windows.Forms.Button
    Friend WithEvents DecMediaButton As System.Windows.Forms.Button
    Friend WithEvents DecDevStdButton As System.Windows.Forms.Button
    Friend WithEvents DecCoeffVarButton As System.Windows.Forms.Button
    Friend WithEvents DecAsimmetriaButton As System.Windows.Forms.Button
    Friend WithEvents DecDatoButton As System.Windows.Forms.Button
    Friend WithEvents SortAscButton As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SortDescButton As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider

End Class
End Namespace
