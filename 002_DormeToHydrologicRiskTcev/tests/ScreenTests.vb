Imports System.IO
Imports DormeTo.HydrologicRisk.Tcev
Imports DormeTo.HydrologicRisk.Tcev.Dialogs
Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.UserControls

''' <summary>
''' The screens as the example builds them: TcevUser docked in a window, driven through its controls.
''' </summary>
Public Class ScreenTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        AppSettingsAccess.AppSettings.Reset()
    End Sub

    Private Shared Sub OnScreen(ByVal body As Action(Of TcevUser))
        WinFormsUi.Run(Sub()
                           Using window As New Form With {.ClientSize = New Drawing.Size(750, 470)}
                               Dim screen As New TcevUser With {.Dock = DockStyle.Fill}
                               window.Controls.Add(screen)
                               window.Show()
                               Application.DoEvents()
                               body(screen)
                           End Using
                       End Sub)
    End Sub

    ''' <summary>
    ''' When a form of type T opens on this thread, hands it to answer.
    ''' </summary>
    Private Shared Function WhenOpen(Of T As Form)(ByVal answer As Action(Of T)) As Windows.Forms.Timer
        Return WinFormsUi.WhenReady(Function() Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible),
                                    Sub() answer(Application.OpenForms.OfType(Of T)().First()))
    End Function

    ''' <summary>
    ''' Clicks the button that opens Decimali and confirms the given number of decimals there.
    ''' </summary>
    Private Shared Sub ChooseDecimals(ByVal decimals As Integer, ByVal opener As Button)
        Using WhenOpen(Of Decimali)(Sub(d)
                                        d.DecimalsUpDown.Value = decimals
                                        d.OkButton.PerformClick()
                                    End Sub)
            opener.PerformClick()
        End Using
    End Sub

    Private Shared Sub Load(ByVal screen As TcevUser, ByVal data As Double())
        screen.StatTcev.Campione.LeggiArray(data)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub SeriesTabImportsBrowsesEditsSortsExportsAndClears()
        Dim file As String = Path.Combine(folder, "serie.txt")
        IO.File.WriteAllLines(file, {"30", "10,5", "x", "20"})
        Dim exported As String = Path.Combine(folder, "esportata.txt")
        OnScreen(Sub(screen)
                     Dim s As SerieUser = screen.SeriesControl
                     Dim serie As Serie = screen.StatTcev.Campione
                     Using WinFormsUi.AnswerFileDialog(file)
                         s.ImportButton.PerformClick()
                     End Using
                     Assert.Equal(3, s.SeriesListBox.Items.Count)
                     Assert.Equal("3", s.DimTextBox.Text)
                     Assert.Equal("3", s.ToolStripStatusLabel1.Text)
                     Assert.Equal(2, screen.FirstTab.ImageIndex)
                     s.MoveNextButton.PerformClick()
                     Assert.Equal(Shown(10.5, AppSettingsAccess.AppSettings.nbDecDato), s.CurrTextBox.Text)
                     ' Add a value equal to the first, so the edit below must change the fourth only.
                     s.AddButton.PerformClick()
                     s.CurrTextBox.Text = "30"
                     s.ConfirmButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 30}, serie.ArrayDati)
                     Assert.Equal("4", s.DimTextBox.Text)
                     ' Edit the current value, then start an edit and abandon it.
                     s.EditButton.PerformClick()
                     s.CurrTextBox.Text = "50"
                     s.ConfirmButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 50}, serie.ArrayDati)
                     Assert.Equal(27.625, serie.Media, 10)
                     Assert.Equal(3, s.DataSource.Position)
                     Assert.Equal(3, s.SeriesListBox.SelectedIndex)
                     Assert.Equal(Shown(50, AppSettingsAccess.AppSettings.nbDecDato), s.SeriesListBox.GetItemText(s.SeriesListBox.Items(3)))
                     s.EditButton.PerformClick()
                     s.CurrTextBox.Text = "60"
                     s.CancelButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 50}, serie.ArrayDati)
                     ' Delete the current value after the question.
                     Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.Yes)
                         s.DeleteButton.PerformClick()
                         WinFormsUi.PumpUntil(Function() serie.NumeroDati = 3)
                     End Using
                     s.SortAscButton.PerformClick()
                     Assert.Equal({10.5, 20, 30}, serie.ArrayDati)
                     s.SortDescButton.PerformClick()
                     Assert.Equal({30, 20, 10.5}, serie.ArrayDati)
                     ' The decimals of the minimum.
                     ChooseDecimals(5, s.DecMinButton)
                     Assert.Equal(5, AppSettingsAccess.AppSettings.nbDecMin)
                     Assert.Equal(Shown(10.5, 5), s.MinTextBox.Text)
                     WinFormsUi.Answered.Clear()
                     Using saving As Windows.Forms.Timer = WinFormsUi.AnswerFileDialog(exported)
                         Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.OK)
                             s.ExportButton.PerformClick()
                         End Using
                     End Using
                     Assert.Equal({Constants.MsgSerieSalvata}, WinFormsUi.Answered)
                     Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.Yes)
                         s.CloseButton.PerformClick()
                         WinFormsUi.PumpUntil(Function() Not serie.DatiPresenti)
                     End Using
                     Assert.Equal(0, s.SeriesListBox.Items.Count)
                     Assert.Equal(3, screen.FirstTab.ImageIndex)
                     ' An empty series: nothing to delete, the value box is empty, and a value confirmed in an edit is added.
                     Load(screen, {})
                     s.DeleteButton.PerformClick()
                     ChooseDecimals(3, s.DecDatoButton)
                     s.EditButton.PerformClick()
                     s.CurrTextBox.Text = "5"
                     s.ConfirmButton.PerformClick()
                     Assert.Equal({5.0}, serie.ArrayDati)
                 End Sub)
        Assert.Equal({"30", "20", "10.5"}, IO.File.ReadAllLines(exported))
    End Sub

    Private Shared Sub Run(ByVal screen As TcevUser)
        screen.RunToolButton.PerformClick()
        WinFormsUi.PumpUntil(Function() screen.RunToolButton.Enabled)
    End Sub

    Private Shared Function Shown(ByVal value As Double, ByVal decimals As Integer) As String
        Return value.ToString(Tcev.FormatZeroPadding(decimals), Globalization.CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Public Sub EstimationTabRunsEachModelReportsFailuresAndStops()
        OnScreen(Sub(screen)
                     Dim t As Tcev = screen.StatTcev
                     Dim progress As Avanzamento = screen.ProgressControl
                     screen.Tcev0RadioButton.Checked = True
                     Run(screen)
                     Assert.Equal(Tcev.StatusDescription(StatoSoluzione.MissingDataSeries), screen.StatusTimeLabel.Text)
                     Load(screen, TcevTests.TcevSample())

                     screen.GumbelRadioButton.Checked = True
                     screen.ModeRadioTwo.Checked = True
                     Run(screen)
                     Assert.Equal(TipoModello.Gumbel_momenti, t.TipoStimaEseguita)
                     Assert.Same(screen.SecondTab, screen.MainTabs.SelectedTab)
                     screen.ModeRadioOne.Checked = True
                     Run(screen)
                     Assert.Equal(TipoModello.Gumbel_MV, t.TipoStimaEseguita)
                     Assert.Equal(Shown(t.Alfa, AppSettingsAccess.AppSettings.nbDecParGumbel), screen.AlfaTextBox.Text)
                     Assert.Equal(Shown(t.Epsilon, AppSettingsAccess.AppSettings.nbDecParGumbel), screen.EpsilonTextBox.Text)
                     Assert.Equal("StimaGumbel", progress.FunctionTypeLabel.Text)
                     Assert.Equal("Vero", progress.SolutionReachedLabel.Text)
                     Assert.Equal(100, progress.ProgressIndicator.Value)
                     ' The decimals of the results.
                     ChooseDecimals(6, screen.SetDecButton)
                     Assert.Equal(Shown(t.Alfa, 6), screen.AlfaTextBox.Text)

                     Dim levels As New Dictionary(Of RadioButton, TipoModello) From {
                         {screen.Tcev2RadioButton, TipoModello.TCEV_livello_2},
                         {screen.Tcev1RadioButton, TipoModello.TCEV_livello_1},
                         {screen.Tcev0RadioButton, TipoModello.TCEV_livello_0},
                         {screen.Tcev3RadioButton, TipoModello.TCEV_livello_3}}
                     For Each level In levels
                         level.Key.Checked = True
                         screen.FirstInputTextBox.Text = "0.1842"
                         screen.SecondInputTextBox.Text = "3"
                         screen.ThirdInputTextBox.Text = "20"
                         screen.MediaTextBox.Text = "10"
                         Run(screen)
                         Assert.Equal(level.Value, t.TipoStimaEseguita)
                         Assert.Equal(Shown(t.T1, AppSettingsAccess.AppSettings.nbDecParTcev), screen.T1TextBox.Text)
                         Assert.Equal(Shown(t.T2, AppSettingsAccess.AppSettings.nbDecParTcev), screen.T2TextBox.Text)
                     Next

                     screen.Tcev2RadioButton.Checked = True
                     screen.SecondInputTextBox.Text = "3"
                     screen.ThirdInputTextBox.Text = "20"
                     Run(screen)
                     Assert.Equal(Tcev.StatusDescription(StatoSoluzione.UndefinedParameters), screen.StatusTimeLabel.Text)

                     t.SetApprossimazione(0.0000000001)
                     t.SetMaxIterazioni(100000)
                     screen.Tcev0RadioButton.Checked = True
                     screen.RunToolButton.PerformClick()
                     Assert.True(t.CalcoloInCorso)
                     screen.StopToolStripButton.PerformClick()
                     WinFormsUi.PumpUntil(Function() screen.RunToolButton.Enabled)
                     Assert.Equal(Tcev.StatusDescription(StatoSoluzione.Cancelled), screen.StatusTimeLabel.Text)
                     Assert.Equal(TipoModello.Nessuna, t.TipoStimaEseguita)
                     Assert.Equal(0, progress.ProgressIndicator.Value)
                 End Sub)
    End Sub

    Private Shared Sub ShowDirectTab(ByVal screen As TcevUser, ByVal tcev As Boolean, ByVal form As RadioButton)
        screen.MainTabControl.SelectedTab = screen.OutputTabPage
        screen.MethodOneRadio.Checked = tcev
        screen.MethodTwoRadio.Checked = Not tcev
        If form IsNot Nothing Then form.Checked = True
        Application.DoEvents()
    End Sub

    Private Shared Sub SetGumbel(ByVal screen As TcevUser)
        ShowDirectTab(screen, False, Nothing)
        screen.AlfaDirettaTextBox.Text = "0.1"
        screen.EpsilonDirettaTextBox.Text = "50"
        Run(screen)
    End Sub

    ''' <summary>
    ''' L1 8, T1 10, L2 1, T2 30 on the direct tab.
    ''' </summary>
    Private Shared Sub SetTcev(ByVal screen As TcevUser)
        ShowDirectTab(screen, True, screen.SeriePar2RadioButton)
        screen.L1DirettaTextBox.Text = "8"
        screen.T1DirettaTextBox.Text = "10"
        screen.L2DirettaTextBox.Text = "1"
        screen.T2DirettaTextBox.Text = "30"
        Run(screen)
    End Sub

    <Fact>
    Public Sub DirectParametersSetGumbelTcevAndTheGrowthCurve()
        OnScreen(Sub(screen)
                     Dim t As Tcev = screen.StatTcev
                     Dim decimals As Integer = AppSettingsAccess.AppSettings.nbDecParTcev
                     SetGumbel(screen)
                     Assert.Equal(TipoModello.Gumbel_diretta, t.TipoStimaEseguita)
                     Assert.Equal(0.1, t.Alfa)
                     Assert.Equal(50.0, t.Epsilon)

                     ShowDirectTab(screen, True, screen.SeriePar1RadioButton)
                     screen.LsDirettaTextBox.Text = "0.5"
                     screen.TsDirettaTextBox.Text = "3"
                     screen.L1DirettaTextBox.Text = "8"
                     screen.T1DirettaTextBox.Text = "10"
                     Run(screen)
                     Assert.Equal(TipoModello.TCEV_diretta, t.TipoStimaEseguita)
                     Assert.Equal(Shown(1, decimals), screen.L2DirettaTextBox.Text)
                     Assert.Equal(Shown(30, decimals), screen.T2DirettaTextBox.Text)

                     SetTcev(screen)
                     Assert.Equal(TipoModello.TCEV_diretta, t.TipoStimaEseguita)
                     Assert.Equal(Shown(0.5, decimals), screen.LsDirettaTextBox.Text)
                     Assert.Equal(Shown(3, decimals), screen.TsDirettaTextBox.Text)

                     ShowDirectTab(screen, True, screen.SeriePar3RadioButton)
                     screen.LsDirettaTextBox.Text = "0.5"
                     screen.TsDirettaTextBox.Text = "1"
                     screen.L1DirettaTextBox.Text = "10"
                     Run(screen)
                     Assert.Equal(TipoModello.TCEV_diretta_CurvaCrescita, t.TipoStimaEseguita)
                     Assert.Equal(Math.Log(10) + 0.5772156649 + Math.Log(1.5), t.Eta, 6)
                 End Sub)
    End Sub

    Private Shared Function Painted(ByVal panel As Panel) As Boolean
        Using picture As New Drawing.Bitmap(panel.Width, panel.Height)
            panel.DrawToBitmap(picture, New Drawing.Rectangle(0, 0, panel.Width, panel.Height))
            For x As Integer = 0 To picture.Width - 1
                For y As Integer = 0 To picture.Height - 1
                    If picture.GetPixel(x, y).GetBrightness() < 0.2 Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    <Fact>
    Public Sub CalculationsConvertValuesAndReturnPeriodsDrawTheFormulasAndListTheTable()
        OnScreen(Sub(screen)
                     Dim t As Tcev = screen.StatTcev
                     Dim c As Calcoli = screen.Calculations
                     t.SetApprossimazione(0.00000001)
                     SetGumbel(screen)
                     c.ReturnPeriodBox.Text = "100"
                     c.ComputeXButton.PerformClick()
                     Assert.Equal(Shown(t.FrattileGumbel(100), AppSettingsAccess.AppSettings.nbDecX), c.ValueBox.Text)
                     ' Typed keys: a comma becomes the decimal point, which is refused a second time, and letters are refused.
                     Dim keyPress As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                     For Each typed In {New KeyValuePair(Of Char, Char)(","c, "."c), New KeyValuePair(Of Char, Char)("a"c, ChrW(0)), New KeyValuePair(Of Char, Char)("7"c, "7"c), New KeyValuePair(Of Char, Char)(ControlChars.Back, ControlChars.Back)}
                         Dim key As New KeyPressEventArgs(typed.Key)
                         keyPress.Invoke(c.ReturnPeriodBox, {key})
                         Assert.Equal(typed.Value, key.KeyChar)
                     Next
                     c.ReturnPeriodBox.Text = "2.5"
                     Dim second As New KeyPressEventArgs("."c)
                     keyPress.Invoke(c.ReturnPeriodBox, {second})
                     Assert.Equal(ChrW(0), second.KeyChar)
                     Assert.True(Painted(c.CdfPanel))

                     SetTcev(screen)
                     c.ValueBox.Text = "50"
                     c.ComputeTButton.PerformClick()
                     Assert.Equal(Shown(t.TempoDiRitorno(50), AppSettingsAccess.AppSettings.nbDecT), c.ReturnPeriodBox.Text)
                     c.ReturnPeriodBox.Text = "100"
                     c.ComputeXButton.PerformClick()
                     Assert.Equal(Shown(t.Frattile(100), AppSettingsAccess.AppSettings.nbDecX), c.ValueBox.Text)
                     Assert.True(Painted(c.CdfPanel))
                     Assert.True(Painted(c.GrowthCurvePanel))
                     c.GrowthTBox.Text = "100"
                     c.GrowthKTButton.PerformClick()
                     Dim k As Double = t.FattoreCrescita(100)
                     Assert.Equal(Shown(k, AppSettingsAccess.AppSettings.nbDecKT), c.GrowthKTBox.Text)
                     c.GrowthKTBox.Text = "2"
                     c.GrowthTButton.PerformClick()
                     Assert.Equal(Shown(t.TempoDiRitornoKT(2), AppSettingsAccess.AppSettings.nbDecT), c.GrowthTBox.Text)
                     ' The decimals of the value, then the results table.
                     ChooseDecimals(4, c.DecimalsXButton)
                     Assert.Equal(Shown(t.Frattile(100), 4), c.ValueBox.Text)
                     Dim rows As New List(Of String())
                     Using WhenOpen(Of TabellaRisultati)(Sub(d)
                                                             For Each item As ListViewItem In d.ResultsListView.Items
                                                                 rows.Add(item.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text).ToArray())
                                                             Next
                                                             d.OkButton.PerformClick()
                                                         End Sub)
                         c.TableButton.PerformClick()
                     End Using
                     Assert.Equal(9, rows.Count)
                     Assert.Equal({"6", "100", Shown(t.Frattile(100), 4), Shown(k, AppSettingsAccess.AppSettings.nbDecKT)}, rows(5))
                     ' A surface narrower than the formula at its smallest size still gets a drawing.
                     Using picture As New Drawing.Bitmap(10, 60), g As Drawing.Graphics = Drawing.Graphics.FromImage(picture)
                         Formula.DrawTcev(g, picture.Size, t)
                         Formula.DrawGumbel(g, picture.Size, t)
                         t.SetParametriCurvaCrescita(0.5, 1, 10)
                         Formula.DrawCurvaCrescita(g, picture.Size, t)
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedUsedAndRestored()
        Dim reached As Double = Double.NaN
        OnScreen(Sub(screen)
                     screen.MainTabs.SelectedTab = screen.SecondTab
                     Using WhenOpen(Of Settings)(Sub(d)
                                                     d.ApproximationTrackBar.Value = 7
                                                     d.IterationsUpDown.Value = 20000
                                                     d.OkButton.PerformClick()
                                                 End Sub)
                         screen.ProgressControl.SettingsButtonControl.PerformClick()
                     End Using
                     Assert.Equal(0.0000001, AppSettingsAccess.AppSettings.approx, 15)
                     Assert.Equal(20000, AppSettingsAccess.AppSettings.nbMaxIter)
                     AddHandler screen.StatTcev.SoluzioneNumerica, Sub(s, e) reached = e.Approssimazione
                     Load(screen, TcevTests.TcevSample())
                     screen.GumbelRadioButton.Checked = True
                     screen.ModeRadioOne.Checked = True
                     Run(screen)
                     screen.MainTabs.SelectedTab = screen.SecondTab
                     Using WhenOpen(Of Settings)(Sub(d)
                                                     d.DefaultButton.PerformClick()
                                                     Assert.Equal(6, d.ApproximationTrackBar.Value)
                                                     d.CancelButton.PerformClick()
                                                 End Sub)
                         screen.ProgressControl.SettingsButtonControl.PerformClick()
                     End Using
                     AppSettingsAccess.AppSettings.Reload()
                     Assert.Equal(0.0000001, AppSettingsAccess.AppSettings.approx, 15)
                     Assert.Equal(20000, AppSettingsAccess.AppSettings.nbMaxIter)

                     Using window As New Form()
                         Dim options As New optSettings()
                         window.Controls.Add(options)
                         window.Show()
                         Application.DoEvents()
                         Dim scroll As Reflection.MethodInfo = GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                         options.ApproximationTrackBar.Value = 3
                         scroll.Invoke(options.ApproximationTrackBar, {EventArgs.Empty})
                         options.IterationsTrackBar.Value = 50000
                         scroll.Invoke(options.IterationsTrackBar, {EventArgs.Empty})
                         Assert.Equal(0.001, AppSettingsAccess.AppSettings.approx, 15)
                         Assert.Equal(50000, AppSettingsAccess.AppSettings.nbMaxIter)
                         Assert.Equal(50000D, options.IterationsUpDown.Value)
                         options.IterationsUpDown.Value = 30000
                         AppSettingsAccess.AppSettings.Reload()
                         Assert.Equal(30000, AppSettingsAccess.AppSettings.nbMaxIter)
                         options.ResetButton.PerformClick()
                         Assert.Equal(0.000001, AppSettingsAccess.AppSettings.approx, 15)
                     End Using
                 End Sub)
        Assert.True(reached < 0.0000001)
    End Sub

    <Fact>
    Public Sub ResetClearsTheScreenAndHelpOpensTheShippedPage()
        Dim opened As String = Path.Combine(folder, "opened")
        Dim viewer As String = Path.Combine(folder, "viewer.sh")
        IO.File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$@"" > " & opened & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        OnScreen(Sub(screen)
                     Dim t As Tcev = screen.StatTcev
                     Load(screen, TcevTests.TcevSample())
                     screen.GumbelRadioButton.Checked = True
                     screen.ModeRadioTwo.Checked = True
                     Run(screen)
                     Assert.True(t.ParametriStimatiGumbel)
                     screen.ResetToolStripButton.PerformClick()
                     Assert.False(t.ParametriStimatiGumbel)
                     Assert.Equal("", screen.AlfaTextBox.Text)
                     Assert.Equal("", screen.ProgressControl.FunctionTypeLabel.Text)
                     Assert.Equal(0, screen.ProgressControl.ProgressIndicator.Value)
                     screen.HelpButton.PerformClick()
                     WinFormsUi.PumpUntil(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened) <> "")
                 End Sub)
        Dim page As String = IO.File.ReadAllText(opened).Trim()
        Assert.EndsWith("DormeToHydrologicRiskTcev.htm", page)
        Assert.True(IO.File.Exists(page))
    End Sub

End Class
