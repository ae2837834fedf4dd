''' <summary>
'''Classe per il calcolo del parametro CN su scala logaritmica
''' </summary>
<System.Runtime.InteropServices.ComVisibleAttribute(False)> _
Friend Class LogScaleMapper
    Dim _cnII As Double, _k As Double, _c As Double, _offset As Double

    Public Sub New(ByVal CN2 As Double)
        _k = Math.Log10(CN2)
        _cnII = Double.NaN
    End Sub

    ''' <summary>
    '''Imposta il valore di riferimento per la calibrazione
    ''' </summary>
    ''' <param name="value">Valore di riferimento (Input)</param>
    Public Sub Calibrate(ByVal value As Double)
        _cnII = Math.Log10(value)
        ' The calibration value maps to 0 and CN2 to 100. With CN2=100 and value=10, c=100 and
        ' offset=-100, so current=31.6 gives 50.
        _c = -100 / (_cnII - _k)
        _offset = 100 / (_cnII - _k) * _cnII
    End Sub

    Default Public ReadOnly Property CN(ByVal current As Double) As Integer
        Get
            ' NaN means Calibrate has not run yet.
            If Double.IsNaN(_cnII) Then Return 0
            Dim _int As Integer = CInt(Math.Round(_c * Math.Log10(current) + _offset, 0))
            ' Values outside the two points are clamped to 0–100.
            Return If(_int < 0, 0, If(_int > 100, 100, _int))
        End Get
    End Property
End Class
