Namespace UserControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGeneratedAttribute()> _
<System.Runtime.InteropServices.ComVisible(False)> _
Partial Public Class SerieUser
    Inherits System.Windows.Forms.UserControl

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
