Namespace UserControls
Partial Class TcevUser
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripActionButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ExportToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents InputTabPage As System.Windows.Forms.TabPage
    Friend WithEvents OutputTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ParametersGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MethodOneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MethodTwoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OptionsGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents ChartPanel As System.Windows.Forms.Panel
    Friend WithEvents ScenarioRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ReturnPeriodRadio As System.Windows.Forms.RadioButton
    Friend WithEvents DurationRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SettingsPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents UnitsLabel As System.Windows.Forms.Label
    Friend WithEvents ThresholdTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents WidthTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents HeightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
End Class
End Namespace
