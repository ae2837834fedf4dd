' Keeps a series of Double values in one list and derives sample statistics from it: mean,
' standard deviation, minimum, maximum, coefficient of variation and skewness. Each loading path
' (LeggiTxt from a text file chosen in a dialog, LeggiArray from an array) clears the series
' through ResetDati, fills the list, calls StatisticheCampione and raises SerieCaricata. AddDato
' appends one value and recomputes the statistics without raising an event. The cached statistic
' fields are refreshed only by StatisticheCampione, so any change made directly to the list
' exposed by Dati leaves them stale. The class is exposed to COM, apart from the members marked
' ComVisible(False).
Imports System.IO
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

<ComClass(Serie.ClassId, Serie.InterfaceId, Serie.EventsId)> _
Public Class Serie

#Region "COM GUIDs"
    ''' <summary>
    ''' These three GUIDs are the fixed COM identities for the class, its interface and its events,
    ''' and changing any of them breaks COM clients already registered against them.
    ''' </summary>
    Public Const ClassId As String = "93ba6598-603a-4524-8d2d-d6b210898ede"
    Public Const InterfaceId As String = "b910e01e-41fc-4346-9ff5-d742b634dd78"
    Public Const EventsId As String = "16190b85-577a-4deb-8b2d-744542d5636e"
#End Region

    Public Sub New()
        ' Sets the statistics to NaN and the extremes to infinities from the start. The
        ' SerieAzzerata event raised here cannot reach a handler, since none can be attached
        ' before construction ends.
        ResetDati()
    End Sub

#Region " Public Event "
    Public Event SerieCaricata As SerieCaricataEventHandler
    Public Event SerieAzzerata As SerieAzzerataEventHandler
    Public Event SerieSalvata As SerieSalvataEventHandler
#End Region
#Region " Public Delegate "
    Public Delegate Sub SerieCaricataEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub SerieAzzerataEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Delegate Sub SerieSalvataEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region
#Region " Private Variables "
    Private eDati As New List(Of Double)
    Private eMedia As Double
    Private eSqm As Double
    Private eMin As Double
    Private eMax As Double
    Private eCoeffVariazione As Double
    Private eCoeffAsimmetria As Double
#End Region
#Region " Public Properties "
    Public ReadOnly Property NumeroDati() As Integer
        Get
            Return eDati.Count
        End Get
    End Property

    Public ReadOnly Property Media() As Double
        Get
            Return eMedia
        End Get
    End Property

    Public ReadOnly Property Sqm() As Double
        Get
            Return eSqm
        End Get
    End Property

    Public ReadOnly Property Min() As Double
        Get
            Return eMin
        End Get
    End Property

    Public ReadOnly Property Max() As Double
        Get
            Return eMax
        End Get
    End Property

    Public ReadOnly Property CoeffVariazione() As Double
        Get
            Return eCoeffVariazione
        End Get
    End Property

    Public ReadOnly Property CoeffAsimmetria() As Double
        Get
            Return eCoeffAsimmetria
        End Get
    End Property

    Public ReadOnly Property DatiPresenti() As Boolean
        Get
            Return (eDati.Count > 0)
        End Get
    End Property
    <ComVisible(False)> _
    Public ReadOnly Property Dati() As List(Of Double)
        Get
            ' Returns the live list, not a copy, so edits made through it skip the statistics
            ' refresh.
            Return eDati
        End Get
    End Property

    Public ReadOnly Property ArrayDati() As Double()
        Get
            ' Builds a new array sized to the count, so callers get an independent copy. An empty
            ' series gives a zero-length array.
            Dim Sample(eDati.Count - 1) As Double
            eDati.CopyTo(Sample)
            Return Sample
        End Get
    End Property
#End Region
#Region " Public Method "
    Public Sub ResetDati()
        eDati.Clear()

        eMedia = Double.NaN
        eSqm = Double.NaN
        ' Infinite extremes let the first value of any later scan replace both of them.
        eMin = Double.PositiveInfinity
        eMax = Double.NegativeInfinity
        eCoeffVariazione = Double.NaN
        eCoeffAsimmetria = Double.NaN

        RaiseEvent SerieAzzerata(Me, EventArgs.Empty)
    End Sub

    Public Sub StatisticheCampione()
        'Rem Calcola Media - Minimo - Massimo
        Dim Somma As Double
        ' Both extremes are reset here too, so a recomputation after values are removed cannot
        ' keep an old minimum or maximum.
        eMin = Double.PositiveInfinity
        eMax = Double.NegativeInfinity
        Dim n As Integer
        n = NumeroDati
        For Each valore As Double In eDati
            Somma += valore

            If valore < eMin Then
                eMin = valore
            End If

            If valore > eMax Then
                eMax = valore
            End If
        Next
        ' With no data this is 0/0, which gives NaN for a Double rather than an exception.
        eMedia = Somma / n

        'Rem Calcola Deviazione Standard
        Somma = 0
        For Each valore As Double In eDati
            Somma += Math.Pow(valore - eMedia, 2)
        Next

        ' Uses the n-1 sample divisor. For 2, 4, 9 the mean is 5, the squared deviations sum to
        ' 26, and Sqm is sqrt(13), about 3.61. With a single value the result is 0/0, so Sqm is
        ' NaN.
        eSqm = Math.Sqrt(Somma / (n - 1))

        'Rem Calcola Coefficenti di Variazione Asimmetria Media Minimo Massimo e Deviazione Standard
        eCoeffVariazione = eSqm / eMedia

        ' The guard prevents dividing by zero when all values are equal. A NaN Sqm also fails this
        ' test.
        If eSqm > 0 Then
            Somma = 0

            For Each valore As Double In eDati
                Somma += Math.Pow((valore - eMedia) / eSqm, 3)
            Next
            ' Adjusted sample skewness, n/((n-1)(n-2)) times the sum of cubed standardized
            ' deviations. For 1, 2, 6: mean 3, Sqm about 2.65, sum about 0.97, result about 1.46.
            eCoeffAsimmetria = (n / ((n - 1) * (n - 2))) * Somma
        End If


    End Sub

    Public Sub LeggiTxt()
        Dim dlgOpen As OpenFileDialog
        dlgOpen = New OpenFileDialog
        Dim nfi As NumberFormatInfo = CultureInfo.InvariantCulture.NumberFormat
        With dlgOpen
            .Title = "Apri Il File Di Testo Con I Valori"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            .Filter = "File di Testo(*.txt)|*.txt"
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Dim sr As StreamReader = Nothing
                ' The series is cleared before the file is opened, so a file that fails to open
                ' leaves the series empty and raises no SerieCaricata.
                ResetDati()
                Try
                    sr = New StreamReader(.FileName)
                Catch fail As Exception
                    MessageBox.Show(fail.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
                If sr IsNot Nothing Then
                    Dim line As String
                    Try
                        Do While sr.EndOfStream = False
                            Try
                                line = sr.ReadLine()
                                ' Commas become dots so that both separators parse under the
                                ' invariant culture. A line like "1,234.5" turns into "1.234.5",
                                ' fails to parse, and is skipped.
                                Dim value As Double = Double.Parse(line.Replace(","c, "."c), nfi)
                                ' Zero is rejected the same way as unparsable text, so that line
                                ' is silently dropped.
                                If value = 0 Then
                                    Throw New FormatException()
                                End If
                                eDati.Add(value)
                            Catch ae As ArgumentNullException
                            Catch fe As FormatException
                            Catch oe As OverflowException
                            End Try
                        Loop
                    Finally
                        sr.Close()
                    End Try
                    StatisticheCampione()
                    RaiseEvent SerieCaricata(Me, EventArgs.Empty)
                End If
            End If
        End With
    End Sub

    Public Sub SalvaTxt()
        Dim dlgSave As SaveFileDialog
        dlgSave = New SaveFileDialog
        Dim nfi As NumberFormatInfo = CultureInfo.InvariantCulture.NumberFormat
        With dlgSave
            .Title = "Salvataggio Del File Di Testo Con Le Serie"
            .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
            .Filter = "File di Testo(*.txt)|*.txt"
            .DefaultExt = "txt"
            .OverwritePrompt = True
            .ValidateNames = True
            .AddExtension = True
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                ' Values are written one per line in invariant format, with a dot as the decimal
                ' separator, which LeggiTxt accepts.
                Dim sw As New StreamWriter(.FileName)
                Try
                    For Each value As Double In eDati
                        sw.WriteLine(value.ToString(nfi))
                    Next
                Finally
                    sw.Close()
                End Try
                RaiseEvent SerieSalvata(Me, EventArgs.Empty)
            End If
        End With
    End Sub

#Region " Questo Metodo Ordina il Contenuto Ordina SerieDati "
    Public Sub Ordina(ByVal tipo As Enums.TipoOrdinamento)
        ' Sorts the list in place. The comparer gets True only for Crescente. The cached
        ' statistics stay valid because none of them depends on order.
        eDati.Sort(New DoubleComparer(tipo = Enums.TipoOrdinamento.Crescente))
    End Sub
#End Region

    <ComVisible(False)> _
    Public Sub LeggiArray(ByVal dati() As Double)
        ResetDati()
        eDati.AddRange(dati)
        StatisticheCampione()
        RaiseEvent SerieCaricata(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The statistics are recomputed over the whole list after each append, so adding k values one
    ''' at a time repeats the full scan k times.
    ''' </summary>
    Public Sub AddDato(ByVal value As Double)
        eDati.Add(value)
        StatisticheCampione()
        Return
    End Sub

#End Region
End Class
