' Creates one Tcev and gives it, with its Campione series, to the series, progress and calculation
' child controls so they share one state.
Namespace UserControls
Partial Public Class TcevUser
    Private WithEvents TcevStatistics As Tcev
    Private WithEvents SerieData As Serie
    Private _numberFormat As Globalization.NumberFormatInfo


    Public Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        TcevStatistics = New Tcev()

        SeriesControl.SetSerie(TcevStatistics.Campione)
        ProgressControl.SetTcev(TcevStatistics)
        Calculations.SetTcev(TcevStatistics)

        ' Holds the same Campione object given to SeriesControl, WithEvents, so this control
        ' receives its events.
        SerieData = TcevStatistics.Campione

        _numberFormat = New System.Globalization.NumberFormatInfo()
        ' With no group separator and the invariant decimal separator, numbers format the same
        ' under any culture.
        _numberFormat.NumberGroupSeparator = ""
        _numberFormat.NumberDecimalSeparator = System.Globalization.NumberFormatInfo.InvariantInfo.NumberDecimalSeparator
    End Sub

End Class
End Namespace
