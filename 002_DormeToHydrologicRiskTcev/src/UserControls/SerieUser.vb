Namespace UserControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGeneratedAttribute()> _
<System.Runtime.InteropServices.ComVisible(False)> _
Partial Public Class SerieUser
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BindingSourceDati As System.Windows.Forms.BindingSource
    Friend WithEvents BindingNavigator1 As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DimTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents MediaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents SqmTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CoeffVarTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AsimmetriaTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CurrTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EditButton As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ApriToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SalvaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StampaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ChiudiToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DecMinButton As System.Windows.Forms.Button

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses on this field follow whichever Serie is assigned
    ''' to it. Replacing the field unhooks the old series and hooks the new one.
    ''' </summary>
    Private WithEvents _serieDati As Serie
    ''' <summary>
    ''' Shared with the list box so that values display the same way whatever the current culture
    ''' is.
    ''' </summary>
    Dim _numberFormat As System.Globalization.NumberFormatInfo

    ''' <summary>
    ''' Tracks whether an entry is being added. It starts False here.
    ''' </summary>
    Dim _isAdding As Boolean


#Region "Properties"


#End Region

#Region "Constructors"


    ''' <summary>
    ''' InitializeComponent must run before SeriesListBox is touched, because the control does not
    ''' exist until then.
    ''' </summary>
    Public Sub New()
        _isAdding = False

        InitializeComponent()

        'initialize the nfi and assign it to the listbox's FormatInfo property
        _numberFormat = New System.Globalization.NumberFormatInfo

        'use this if you don't want a thousands separator
        _numberFormat.NumberGroupSeparator = ""

        'use this if you want a decimal (point) separator
        _numberFormat.NumberDecimalSeparator = System.Globalization.NumberFormatInfo.InvariantInfo.NumberDecimalSeparator

        ' The list box uses this format when it formats its items. With an empty group separator,
        ' 1234.5 shows as "1234.5" rather than "1,234.5", and the decimal separator is always ".".
        SeriesListBox.FormatInfo = _numberFormat
    End Sub

    ''' <summary>
    ''' Builds the control and loads a series into it at once.
    ''' </summary>
    Public Sub New(ByVal s As Serie)
        ' Chaining runs the designer setup and the number format setup first, so SetSerie finds
        ' the controls ready.
        Me.New()

        SetSerie(s)
    End Sub


#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose even if disposing the components throws.
        Try
            ' The components are released only on an explicit Dispose, not from a finalizer.
            ' _components may be Nothing if the designer created none.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class

End Namespace
