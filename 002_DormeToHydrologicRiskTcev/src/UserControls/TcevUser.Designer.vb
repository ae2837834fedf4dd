Namespace UserControls
<Global.System.Runtime.InteropServices.ComVisible(False)> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TcevUser
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents SeriesControl As DormeTo.HydrologicRisk.Tcev.UserControls.SerieUser
    Friend WithEvents ProgressControl As DormeTo.HydrologicRisk.Tcev.UserControls.Avanzamento
    Friend WithEvents Calculations As DormeTo.HydrologicRisk.Tcev.UserControls.Calcoli
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents T2DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TsDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlfaDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlfaLabel As System.Windows.Forms.Label
    Friend WithEvents EpsilonDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents Tcev3RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GumbelRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev0RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FirstInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SecondInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents UnitLabel As System.Windows.Forms.Label
    Friend WithEvents ValueLabel As System.Windows.Forms.Label
    Friend WithEvents T1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MinimumLabel As System.Windows.Forms.Label
    Friend WithEvents L2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents T2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents MaximumLabel As System.Windows.Forms.Label
    Friend WithEvents StepLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents EpsilonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlfaTextBox As System.Windows.Forms.TextBox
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
    Friend WithEvents MediaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelMedia As System.Windows.Forms.Label
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusMessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusTimeLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents StatusCountLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MainToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents RunToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SetDecButton As System.Windows.Forms.Button
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StopToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ResultsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ResetToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents InputTabPage As System.Windows.Forms.TabPage
    Friend WithEvents OutputTabPage As System.Windows.Forms.TabPage
    Friend WithEvents ParametersGroup As System.Windows.Forms.GroupBox
    Friend WithEvents MethodOneRadio As System.Windows.Forms.RadioButton
    Friend WithEvents MethodTwoRadio As System.Windows.Forms.RadioButton
    Friend WithEvents OptionsGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents TcevDirettaPanel As System.Windows.Forms.Panel
    Friend WithEvents SeriePar2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeriePar1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeriePar3RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GumbelDirettaPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents UnitsLabel As System.Windows.Forms.Label
    Friend WithEvents T1DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents L2DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DepthLabel As System.Windows.Forms.Label
    Friend WithEvents LsDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents WidthLabel As System.Windows.Forms.Label
    Friend WithEvents L1DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightLabel As System.Windows.Forms.Label
    Friend WithEvents T2Label As System.Windows.Forms.Label
    Friend WithEvents TsLabel As System.Windows.Forms.Label
    Friend WithEvents ValuesGroupBox As System.Windows.Forms.GroupBox
End Class
End Namespace
