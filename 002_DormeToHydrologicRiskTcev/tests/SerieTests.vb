Imports System.IO
Imports DormeTo.HydrologicRisk.Tcev
Imports DormeTo.HydrologicRisk.Tcev.Enums

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class SerieTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    <Fact>
    Public Sub LoadFromArrayComputesTheSampleStatistics()
        Dim s As New Serie()
        Dim loaded As Integer = 0
        AddHandler s.SerieCaricata, Sub() loaded += 1
        s.LeggiArray({2.0, 4.0, 6.0})
        Assert.Equal(1, loaded)
        Assert.Equal(3, s.NumeroDati)
        Assert.Equal(4.0, s.Media, 10)
        Assert.Equal(2.0, s.Sqm, 10)
        Assert.Equal(0.5, s.CoeffVariazione, 10)
        Assert.Equal(2.0, s.Min)
        Assert.Equal(6.0, s.Max)
        ' Adjusted skewness of 1, 2, 6: 1.5 * ((-2)^3 + (-1)^3 + 3^3) / 7^1.5.
        s.LeggiArray({1.0, 2.0, 6.0})
        Assert.Equal(1.5 * 18 / Math.Pow(7, 1.5), s.CoeffAsimmetria, 10)
        ' Identical values have no spread, so the skewness stays undefined.
        s.LeggiArray({5.0, 5.0})
        Assert.Equal(0.0, s.Sqm)
        Assert.True(Double.IsNaN(s.CoeffAsimmetria))
    End Sub

    <Fact>
    Public Sub LoadFromTextFileReadsCommasAndPointsAndSkipsBadLinesAndZeros()
        Dim file As String = Path.Combine(folder, "serie.txt")
        IO.File.WriteAllLines(file, {"10,5", "20.5", "abc", "0", "", "30"})
        Dim s As New Serie()
        Dim loaded As Boolean = False
        AddHandler s.SerieCaricata, Sub() loaded = True
        WinFormsUi.Run(Sub()
                           Using WinFormsUi.AnswerFileDialog(file)
                               s.LeggiTxt()
                           End Using
                       End Sub)
        Assert.True(loaded)
        Assert.Equal({10.5, 20.5, 30.0}, s.ArrayDati)
        Assert.Equal(61.0 / 3, s.Media, 10)
    End Sub

    <Fact>
    Public Sub AddSortSaveAndReset()
        Dim s As New Serie()
        s.LeggiArray({3.0, 1.0})
        s.AddDato(2.0)
        Assert.Equal(2.0, s.Media, 10)
        Assert.Equal(1.0, s.Sqm, 10)
        s.Ordina(TipoOrdinamento.Crescente)
        Assert.Equal({1.0, 2.0, 3.0}, s.ArrayDati)
        s.Ordina(TipoOrdinamento.Decrescente)
        Assert.Equal({3.0, 2.0, 1.0}, s.ArrayDati)

        Dim file As String = Path.Combine(folder, "salvata.txt")
        Dim saved As Boolean = False
        AddHandler s.SerieSalvata, Sub() saved = True
        Dim back As New Serie()
        WinFormsUi.Run(Sub()
                           Using WinFormsUi.AnswerFileDialog(file)
                               s.SalvaTxt()
                           End Using
                           Using WinFormsUi.AnswerFileDialog(file)
                               back.LeggiTxt()
                           End Using
                       End Sub)
        Assert.True(saved)
        Assert.Equal({3.0, 2.0, 1.0}, back.ArrayDati)

        Dim reset As Boolean = False
        AddHandler s.SerieAzzerata, Sub() reset = True
        s.ResetDati()
        Assert.True(reset)
        Assert.False(s.DatiPresenti)
        Assert.True(Double.IsNaN(s.Media))
    End Sub

End Class
