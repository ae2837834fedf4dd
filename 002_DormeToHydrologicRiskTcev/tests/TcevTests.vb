Imports DormeTo.HydrologicRisk.Tcev
Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.TcevEventArgs

Public Class TcevTests

    Public Sub New()
        AppSettingsAccess.AppSettings.Reset()
    End Sub

    ''' <summary>
    ''' Quantiles of a TCEV with L1 20, T1 5, L2 0.5, T2 15 at the plotting positions of 60 years.
    ''' </summary>
    Friend Shared Function TcevSample() As Double()
        Dim cdf As Func(Of Double, Double) = Function(x) Math.Exp(-20 * Math.Exp(-x / 5) - 0.5 * Math.Exp(-x / 15))
        Return Enumerable.Range(1, 60).Select(Function(i)
                                                  Dim p As Double = (i - 0.44) / 60.12
                                                  Dim lo As Double = 0, hi As Double = 1000
                                                  For k As Integer = 1 To 100
                                                      Dim mid As Double = (lo + hi) / 2
                                                      If cdf(mid) < p Then lo = mid Else hi = mid
                                                  Next
                                                  Return lo
                                              End Function).ToArray()
    End Function

    ''' <summary>
    ''' Log-likelihood of the TCEV sample under the given parameters.
    ''' </summary>
    Private Shared Function LogLikelihood(ByVal x As Double(), ByVal l1 As Double, ByVal t1 As Double, ByVal l2 As Double, ByVal t2 As Double) As Double
        Return x.Sum(Function(v) Math.Log(l1 / t1 * Math.Exp(-v / t1) + l2 / t2 * Math.Exp(-v / t2)) - l1 * Math.Exp(-v / t1) - l2 * Math.Exp(-v / t2))
    End Function

    ''' <summary>
    ''' Runs an estimate on the UI thread and returns the event that ends it.
    ''' </summary>
    Private Shared Function Estimate(ByVal t As Tcev, ByVal start As Action(Of Tcev)) As EventArgs
        Dim outcome As EventArgs = Nothing
        AddHandler t.StimaCompletata, Sub(s, e) outcome = e
        AddHandler t.StimaGumbelCompletata, Sub(s, e) outcome = e
        AddHandler t.StimaFallita, Sub(s, e) outcome = e
        WinFormsUi.Run(Sub()
                           start(t)
                           WinFormsUi.PumpUntil(Function() outcome IsNot Nothing, 120)
                       End Sub)
        Return outcome
    End Function

    Private Shared Function WithSample(ByVal data As Double()) As Tcev
        Dim t As New Tcev()
        t.Campione.LeggiArray(data)
        Return t
    End Function

    <Fact>
    Public Sub GumbelByMomentsUsesTheClosedForm()
        Dim t As Tcev = WithSample({40.0, 50.0, 60.0})
        Dim done As StimaGumbelCompletataEventArgs = Estimate(t, Sub(tc) tc.StimaGumbel(TipoStima.Momenti))
        ' Mean 50 and standard deviation 10: alfa = 1.28255 / 10, epsilon = 50 - 0.45 * 10.
        Assert.Equal(0.128255, done.Alfa, 10)
        Assert.Equal(45.5, done.Epsilon, 10)
        Assert.Equal(TipoModello.Gumbel_momenti, t.TipoStimaEseguita)
        Assert.Equal(TipoDistribuzione.Gumbel, t.DistribuzioneCorrente)
    End Sub

    <Fact>
    Public Sub GumbelByMaximumLikelihoodSolvesTheLikelihoodEquations()
        Dim x As Double() = TcevSample()
        Dim t As Tcev = WithSample(x)
        t.SetApprossimazione(0.00000001)
        Assert.IsType(Of StimaGumbelCompletataEventArgs)(Estimate(t, Sub(tc) tc.StimaGumbel(TipoStima.MassimaVerosimiglianza)))
        Dim a As Double = t.Alfa
        Dim sumE As Double = x.Sum(Function(v) Math.Exp(-a * v))
        Dim sumXE As Double = x.Sum(Function(v) v * Math.Exp(-a * v))
        Assert.Equal(1 / a, x.Average() - sumXE / sumE, 5)
        Assert.Equal(Math.Log(x.Length / sumE) / a, t.Epsilon, 5)
        Assert.Equal(TipoModello.Gumbel_MV, t.TipoStimaEseguita)
    End Sub

    ''' <summary>
    ''' Each level leaves the likelihood at a maximum along the parameters it frees: T1 for level 2,
    ''' L1 and T1 for level 1, all four for level 0.
    ''' </summary>
    <Fact>
    Public Sub TcevLevelsZeroToTwoMaximiseTheLikelihood()
        Dim x As Double() = TcevSample()
        Dim levels As New Dictionary(Of TipoModello, Action(Of Tcev)) From {
            {TipoModello.TCEV_livello_2, Sub(tc) tc.StimaTcevLiv2(0.1842, 3, 20)},
            {TipoModello.TCEV_livello_1, Sub(tc) tc.StimaTcevLiv1(0.1842, 3)},
            {TipoModello.TCEV_livello_0, Sub(tc) tc.StimaTcevLiv0()}}
        For Each level In levels
            Dim t As Tcev = WithSample(x)
            Dim done As StimaCompletataEventArgs = Estimate(t, level.Value)
            Assert.Equal(level.Key, t.TipoStimaEseguita)
            Assert.Equal({t.L1, t.T1, t.L2, t.T2}, {done.L1, done.T1, done.L2, done.T2})
            Dim best As Double = LogLikelihood(x, t.L1, t.T1, t.L2, t.T2)
            Dim free As Boolean = level.Key = TipoModello.TCEV_livello_0
            If Not free Then
                ' L2 = Ls L1^(1/Ts) and T2 = Ts T1 follow L1 and T1.
                Assert.Equal(3, t.T2 / t.T1, 6)
                Assert.Equal(0.1842 * Math.Pow(t.L1, 1 / 3), t.L2, 6)
            End If
            For Each f As Double In {0.98, 1.02}
                Assert.True(LogLikelihood(x, t.L1, t.T1 * f, t.L2, If(free, t.T2, t.T2 * f)) < best)
                If free Then
                    Assert.True(LogLikelihood(x, t.L1 * f, t.T1, t.L2, t.T2) < best)
                    Assert.True(LogLikelihood(x, t.L1, t.T1, t.L2 * f, t.T2) < best)
                    Assert.True(LogLikelihood(x, t.L1, t.T1, t.L2, t.T2 * f) < best)
                ElseIf level.Key = TipoModello.TCEV_livello_1 Then
                    Assert.True(LogLikelihood(x, t.L1 * f, t.T1, 0.1842 * Math.Pow(t.L1 * f, 1 / 3), t.T2) < best)
                End If
            Next
        Next
    End Sub

    <Fact>
    Public Sub TcevLevelThreeImposesTheMean()
        Dim t As New Tcev()
        Dim done As StimaCompletataEventArgs = Estimate(t, Sub(tc) tc.StimaTcevLiv3(0.5, 1, 10, 20))
        ' With Ts = 1 the series of Eta sums to -ln(1 + Ls): Eta = ln 10 + 0.5772157 + ln 1.5.
        Dim eta As Double = Math.Log(10) + 0.5772156649 + Math.Log(1.5)
        Assert.Equal(eta, t.Eta, 6)
        Assert.Equal(20 / eta, done.T1, 6)
        Assert.Equal(20 / eta, done.T2, 6)
        Assert.Equal(5.0, done.L2, 10)
        Assert.Equal(TipoModello.TCEV_livello_3, t.TipoStimaEseguita)
    End Sub

    <Fact>
    Public Sub CancelledEstimateFailsAndClearsTheParameters()
        Dim t As Tcev = WithSample(TcevSample())
        t.SetApprossimazione(0.0000000001)
        t.SetMaxIterazioni(100000)
        Dim failed As StimaFallitaEventArgs = Estimate(t, Sub(tc)
                                                              tc.StimaTcevLiv0()
                                                              ' The synchronous estimates wait too, so the worker's fields stay its own.
                                                              tc.StimaGumbel(TipoStima.Momenti)
                                                              tc.StimaTcevLiv3(0.5, 1, 10, 20)
                                                              Assert.True(Double.IsNaN(tc.Alfa))
                                                              Assert.True(Double.IsNaN(tc.Eta))
                                                              tc.CancelStimaTcevLiv0()
                                                          End Sub)
        Assert.Equal(StatoSoluzione.Cancelled, failed.Motivo)
        Assert.False(t.ParametriStimati)
        Assert.Equal(TipoModello.Nessuna, t.TipoStimaEseguita)
    End Sub

    <Fact>
    Public Sub ParametersSetDirectlyDeriveTheOtherForm()
        Dim t As New Tcev()
        t.SetParametri(8, 10, 1, 30)
        Assert.Equal(3.0, t.Ts, 10)
        Assert.Equal(0.5, t.Ls, 10)
        Assert.Equal(TipoModello.TCEV_diretta, t.TipoStimaEseguita)
        t.SetParametriStar(0.5, 3, 8, 10)
        Assert.Equal(30.0, t.T2, 10)
        Assert.Equal(1.0, t.L2, 10)
        ' A NaN argument leaves everything as it was.
        t.SetParametriGumbel(Double.NaN, 50)
        Assert.True(t.ParametriStimati)
        Assert.False(t.ParametriStimatiGumbel)
        t.SetParametriGumbel(0.1, 50)
        Assert.False(t.ParametriStimati)
        Assert.Equal(TipoModello.Gumbel_diretta, t.TipoStimaEseguita)
        Assert.Equal(TipoDistribuzione.Gumbel, t.DistribuzioneCorrente)
        t.SetParametriCurvaCrescita(0.5, 1, 10)
        Assert.True(t.ParametriCurvaCrescitaStimati)
        Assert.False(t.ParametriStimati)
        Assert.Equal(TipoDistribuzione.Nessuna, t.DistribuzioneCorrente)
        Assert.Equal(Math.Log(10) + 0.5772156649 + Math.Log(1.5), t.Eta, 6)
    End Sub

    <Fact>
    Public Sub DistributionReturnPeriodAndQuantile()
        Dim t As New Tcev()
        ' Under the default tolerance, T = 10000 (1 - K = 0.0001): by hand, CDF(281.78) = 0.9999.
        t.SetParametri(20, 10, 1.2, 30)
        Assert.InRange(t.Frattile(10000), 281.78 * 0.99, 281.78 * 1.01)
        t.SetApprossimazione(0.00000001)
        t.SetParametriGumbel(0.1, 50)
        Assert.Equal(Math.Exp(-1), t.CDFGumbel(50), 10)
        Assert.Equal(1 / (1 - Math.Exp(-1)), t.TempoDiRitornoGumbel(50), 10)
        Assert.Equal(50 - 10 * Math.Log(Math.Log(100 / 99.0)), t.FrattileGumbel(100), 8)
        t.SetParametri(8, 10, 1, 30)
        Assert.Equal(Math.Exp(-9), t.CDF(0), 12)
        Dim x As Double = t.Frattile(100)
        Assert.Equal(0.99, Math.Exp(-8 * Math.Exp(-x / 10) - Math.Exp(-x / 30)), 7)
        Assert.Equal(100, t.TempoDiRitorno(x), 3)
    End Sub

    <Fact>
    Public Sub GrowthFactorAndItsReturnPeriod()
        Dim t As New Tcev()
        t.SetApprossimazione(0.00000001)
        t.CalcoloEta(0.5, 1, 10)
        Dim eta As Double = Math.Log(10) + 0.5772156649 + Math.Log(1.5)
        Assert.Equal(eta, t.Eta, 6)
        ' With Ts = 1 the growth curve is exp(-15 exp(-Eta k)), so K(100) = -ln(-ln(0.99) / 15) / Eta.
        Dim k As Double = t.FattoreCrescita(100)
        Assert.Equal(-Math.Log(-Math.Log(0.99) / 15) / eta, k, 5)
        Assert.Equal(100, t.TempoDiRitornoKT(k), 3)
        Assert.Equal(k, t.FattoreCrescita(0.5, 1, 10, 100), 10)
    End Sub

    <Fact>
    Public Sub SolverSettingsIgnoreValuesOutOfBounds()
        Dim t As New Tcev()
        Dim approx As Double = AppSettingsAccess.AppSettings.approx
        Dim iterations As Integer = AppSettingsAccess.AppSettings.nbMaxIter
        t.SetApprossimazione(0.1)
        t.SetApprossimazione(0.00000000001)
        t.SetMaxIterazioni(999)
        t.SetMaxIterazioni(100001)
        Assert.Equal(approx, AppSettingsAccess.AppSettings.approx)
        Assert.Equal(iterations, AppSettingsAccess.AppSettings.nbMaxIter)
        t.SetApprossimazione(0.00001)
        t.SetMaxIterazioni(5000)
        Assert.Equal(0.00001, AppSettingsAccess.AppSettings.approx)
        Assert.Equal(5000, AppSettingsAccess.AppSettings.nbMaxIter)
    End Sub

    <Fact>
    Public Sub FailuresAreReported()
        Dim states As New List(Of StatoSoluzione)
        Dim t As New Tcev()
        AddHandler t.SoluzioneNumerica, Sub(s, e) states.Add(e.StatoRicerca)
        ' No series.
        For Each start As Action(Of Tcev) In {Sub(tc) tc.StimaGumbel(TipoStima.MassimaVerosimiglianza), Sub(tc) tc.StimaTcevLiv0(), Sub(tc) tc.StimaTcevLiv1(0.2, 3), Sub(tc) tc.StimaTcevLiv2(0.2, 3, 20)}
            Assert.Equal(StatoSoluzione.MissingDataSeries, CType(Estimate(t, start), StimaFallitaEventArgs).Motivo)
        Next
        ' Undefined parameters.
        Assert.Equal(StatoSoluzione.UndefinedParameters, CType(Estimate(t, Sub(tc) tc.StimaTcevLiv2(Double.NaN, 3, 20)), StimaFallitaEventArgs).Motivo)
        states.Clear()
        Assert.True(Double.IsNaN(t.Frattile(100)))
        Assert.True(Double.IsNaN(t.CDF(10)))
        Assert.Equal(New StatoSoluzione() {StatoSoluzione.UndefinedParameters}, states.ToArray())
        ' Return period out of range.
        t.SetParametri(8, 10, 1, 30)
        states.Clear()
        Assert.True(Double.IsNaN(t.Frattile(1)))
        Assert.True(Double.IsNaN(t.FrattileGumbel(100)))
        t.CalcoloEta(0.5, 1, 10)
        states.Clear()
        Assert.True(Double.IsNaN(t.FattoreCrescita(100000)))
        Assert.Equal(New StatoSoluzione() {StatoSoluzione.ArgumentOutRange}, states.ToArray())
        ' Iterations exhausted: the quantile lies beyond the search bracket.
        t.SetParametri(8, 1000000, 1, 3000000)
        t.SetMaxIterazioni(1000)
        states.Clear()
        Assert.True(Double.IsNaN(t.Frattile(100)))
        Assert.Equal(New StatoSoluzione() {StatoSoluzione.MaxIterReached}, states.ToArray())
    End Sub

End Class
