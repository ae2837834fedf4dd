Class DoubleComparer
    Implements System.Collections.Generic.IComparer(Of Double)

    Dim _Asc As Boolean

    ''' <summary>
    ''' True gives rising order, False falling; the direction is fixed once the comparer is built.
    ''' </summary>
    Public Sub New(ByVal asc As Boolean)
        Me._Asc = asc
    End Sub

    Public Function Compare(ByVal x As Double, ByVal y As Double) As Integer Implements System.Collections.Generic.IComparer(Of Double).Compare
        'La funzione Compare deve restituire un intero che rappresenti la relazione tra i due parametri di input:
        'Value                Condition
        'Less than zero       x è minore di y
        'Zero                 x equals y
        'Greater than zero    x è maggiore di y
        If Me._Asc Then  '<-        <---       cambia solo il segno
            If x > y Then Return +1
            If x < y Then Return -1
            Return 0
        Else
            ' Descending order swaps the signs of the ascending branch, so one comparer serves
            ' both sort directions.
            If x > y Then Return -1
            If x < y Then Return +1
            Return 0
        End If
    End Function
End Class
