Namespace UserControls
Partial Class TcevUser
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FirstOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SecondOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ThirdOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FourthOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FifthOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents FirstInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SecondInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinimumLabel As System.Windows.Forms.Label
    Friend WithEvents MinimumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaximumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaximumLabel As System.Windows.Forms.Label
    Friend WithEvents StepLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents NoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents SettingsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ModeRadioOne As System.Windows.Forms.RadioButton
    Friend WithEvents ModeRadioTwo As System.Windows.Forms.RadioButton
    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MainSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents MainTabs As System.Windows.Forms.TabControl
    Friend WithEvents FirstTab As System.Windows.Forms.TabPage
    Friend WithEvents SecondTab As System.Windows.Forms.TabPage
    Friend WithEvents ValidationProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents FourthInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusMessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents RunToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultGroup As System.Windows.Forms.GroupBox
End Class
End Namespace
