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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tcev3RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GumbelRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev0RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents Tcev2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents LsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents L1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents T1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents L2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents T2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents EpsilonTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlfaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TcevPanel As System.Windows.Forms.Panel
    Friend WithEvents GumbelPanel As System.Windows.Forms.Panel
    Friend WithEvents MetodoStimaGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents MassimaVerosRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MomentiRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeriesControl As DormeTo.HydrologicRisk.Tcev.UserControls.SerieUser
    Friend WithEvents ProgressControl As DormeTo.HydrologicRisk.Tcev.UserControls.Avanzamento
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents MediaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelMedia As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StartToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents SetDecButton As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents StopToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ResetToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Calculations As DormeTo.HydrologicRisk.Tcev.UserControls.Calcoli
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents StimaTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DirettaTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DirettaTcevRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents DirettaGumbelRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TcevDirettaPanel As System.Windows.Forms.Panel
    Friend WithEvents SeriePar2RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeriePar1RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents SeriePar3RadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GumbelDirettaPanel As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents T1DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents L2DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents LsDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents L1DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents T2DirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TsDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents AlfaDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AlfaLabel As System.Windows.Forms.Label
    Friend WithEvents EpsilonDirettaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
End Class
End Namespace
