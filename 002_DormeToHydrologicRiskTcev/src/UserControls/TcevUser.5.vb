Imports System.Globalization

Namespace UserControls
Partial Public Class TcevUser
    Inherits System.Windows.Forms.UserControl

    Private Sub RefreshStimaStatus()
        Select Case TcevStatistics.TipoStimaEseguita
            Case Enums.TipoModello.Nessuna
                StatusMessageLabel.Image = My.Resources.Bitmap21
            Case Else
                StatusMessageLabel.Image = My.Resources.Bitmap20
        End Select
        StatusMessageLabel.Text = TcevStatistics.DescrizioneStimaEseguita
        StatusTimeLabel.Image = Nothing
        StatusTimeLabel.Text = ""
        StatusProgressBar.Visible = False
    End Sub

    Private Sub OnStimaClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolButton.Click, ToolStripActionButton.Click
        If sender Is ToolStripActionButton Then
            ToolStripActionButton.Enabled = False
            RunToolButton.Enabled = True
            If ThirdOptionRadio.Checked Then
                TcevStatistics.CancelStimaTcevLiv0()
            ElseIf FourthOptionRadio.Checked Then
                TcevStatistics.CancelStimaTcevLiv1()
            ElseIf FifthOptionRadio.Checked Then
                TcevStatistics.CancelStimaTcevLiv2()
            ElseIf SecondOptionRadio.Checked Then
                TcevStatistics.CancelStimaGumbel()
            End If
        Else
            ValidationProvider.Clear()
            If MainTabControl.SelectedTab Is OutputTabPage Then
                If MethodTwoRadio.Checked Then
                    TcevStatistics.SetParametriGumbel(ParseInput(AlfaDirettaTextBox), ParseInput(EpsilonDirettaTextBox))
                Else
                    If ReturnPeriodRadio.Checked Then
                        TcevStatistics.SetParametriStar(ParseInput(WidthTextBox), ParseInput(TsDirettaTextBox), ParseInput(HeightTextBox), ParseInput(ThresholdTextBox))

                        DepthTextBox.Text = TcevStatistics.L2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                        T2DirettaTextBox.Text = TcevStatistics.T2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)

                    ElseIf ScenarioRadio.Checked Then
                        TcevStatistics.SetParametri(ParseInput(HeightTextBox), ParseInput(ThresholdTextBox), ParseInput(DepthTextBox), ParseInput(T2DirettaTextBox))

                        WidthTextBox.Text = TcevStatistics.Ls.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                        TsDirettaTextBox.Text = TcevStatistics.Ts.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)

                    ElseIf DurationRadio.Checked Then
                        TcevStatistics.SetParametriCurvaCrescita(ParseInput(WidthTextBox), ParseInput(TsDirettaTextBox), ParseInput(HeightTextBox))
                        ThresholdTextBox.Text = ""
                        DepthTextBox.Text = ""
                        T2DirettaTextBox.Text = ""
                    End If
                End If
                Calculations.UpdateInfo(IIf(MethodTwoRadio.Checked, Enums.TipoDistribuzione.Gumbel, Enums.TipoDistribuzione.TCEV))
                RefreshStimaStatus()
            Else
                ToolStripActionButton.Enabled = True
                RunToolButton.Enabled = False
                ResetSampleStatus()
                If ThirdOptionRadio.Checked Then
                    TcevStatistics.StimaTcevLiv0()
                ElseIf FourthOptionRadio.Checked Then
                    TcevStatistics.StimaTcevLiv1(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox))
                ElseIf FifthOptionRadio.Checked Then
                    TcevStatistics.StimaTcevLiv2(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox), ParseInput(ThirdInputTextBox))
                ElseIf FirstOptionRadio.Checked Then
                    TcevStatistics.StimaTcevLiv3(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox), ParseInput(ThirdInputTextBox), ParseInput(FourthInputTextBox))
                ElseIf SecondOptionRadio.Checked Then
                    TcevStatistics.StimaGumbel(IIf(ModeRadioTwo.Checked, Enums.TipoStima.Momenti, Enums.TipoStima.MassimaVerosimiglianza))
                End If
            End If
        End If
    End Sub

    Private Sub ClearResultFields()
        FirstInputTextBox.Text = ""
        SecondInputTextBox.Text = ""
        ThirdInputTextBox.Text = ""
        ValueTextBox.Text = ""
        MinimumTextBox.Text = ""
        MaximumTextBox.Text = ""
        FourthInputTextBox.Text = ""
        ExtraTextBox.Text = ""
        NoteTextBox.Text = ""
        ConfirmButton.Enabled = False
        ValidationProvider.Clear()
    End Sub

    Private Sub ClearParameterFields()
        WidthTextBox.Text = ""
        TsDirettaTextBox.Text = ""
        HeightTextBox.Text = ""
        ThresholdTextBox.Text = ""
        DepthTextBox.Text = ""
        T2DirettaTextBox.Text = ""
        AlfaDirettaTextBox.Text = ""
        EpsilonDirettaTextBox.Text = ""
        ValidationProvider.Clear()
    End Sub

    Private Sub HandleCopyPasteKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FirstInputTextBox.KeyDown, SecondInputTextBox.KeyDown, ThirdInputTextBox.KeyDown, FourthInputTextBox.KeyDown, ThresholdTextBox.KeyDown, DepthTextBox.KeyDown, WidthTextBox.KeyDown, HeightTextBox.KeyDown, T2DirettaTextBox.KeyDown, TsDirettaTextBox.KeyDown, AlfaDirettaTextBox.KeyDown, EpsilonDirettaTextBox.KeyDown

        Select Case True
            Case e.Control
                Select Case True
                    Case e.KeyCode = Keys.C
                        If CType(sender, TextBox).SelectedText <> "" Then
                            My.Computer.Clipboard.SetText(CType(sender, TextBox).SelectedText)
                        End If
                    Case e.KeyCode = Keys.V
                        If Not My.Computer.Clipboard.ContainsText Then
                            Exit Sub
                        End If

                        CType(sender, TextBox).SelectedText = My.Computer.Clipboard.GetText(TextDataFormat.Text).ToString(_numberFormat)
                End Select
        End Select
    End Sub


    Private Sub FilterNumericKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FirstInputTextBox.KeyPress, SecondInputTextBox.KeyPress, ThirdInputTextBox.KeyPress, FourthInputTextBox.KeyPress, ThresholdTextBox.KeyPress, DepthTextBox.KeyPress, WidthTextBox.KeyPress, HeightTextBox.KeyPress, T2DirettaTextBox.KeyPress, TsDirettaTextBox.KeyPress, AlfaDirettaTextBox.KeyPress, EpsilonDirettaTextBox.KeyPress
        Dim valid As String = StringTable.GetString(3362)
        If e.KeyChar = StringTable.GetString(3376) Then
            e.KeyChar = "."c
        End If

        Select Case True
            Case valid.IndexOf(e.KeyChar) = -1
                e.KeyChar = ChrW(0)
                Exit Sub
            Case e.KeyChar = "."c

                If DirectCast(sender, TextBox).Text.IndexOf(e.KeyChar) <> -1 Then
                    e.KeyChar = ChrW(0)
                End If
            Case Else
                Exit Sub
        End Select
    End Sub


    Private Sub EditDecimals(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfirmButton.Click
        Dim dialog As Dialogs.Decimali = Nothing
        If SecondOptionRadio.Checked Then
            dialog = New Dialogs.Decimali(Enums.TipoCifreDecimali.ParametriGumbel, Double.Parse(NoteTextBox.Text, _numberFormat), _numberFormat)
        Else
            dialog = New Dialogs.Decimali(Enums.TipoCifreDecimali.ParametriTcev, Double.Parse(FirstInputTextBox.Text, _numberFormat), _numberFormat)
        End If
        If dialog IsNot Nothing Then


            dialog.ShowDialog(Me)
            If dialog.DialogResult = Windows.Forms.DialogResult.OK Then
                If SecondOptionRadio.Checked Then
                    ExtraTextBox.Text = TcevStatistics.Alfa.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
                    NoteTextBox.Text = TcevStatistics.Epsilon.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
                Else

                    FirstInputTextBox.Text = TcevStatistics.Ls.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    SecondInputTextBox.Text = TcevStatistics.Ts.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    ThirdInputTextBox.Text = TcevStatistics.L1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    ValueTextBox.Text = TcevStatistics.T1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    MinimumTextBox.Text = TcevStatistics.L2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    MaximumTextBox.Text = TcevStatistics.T2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                End If
            End If
        End If


    End Sub

    Private Sub ResetForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolButton.Click
        TcevStatistics.Reset()
        ClearResultFields()
        ClearParameterFields()
        ProgressControl.Reset()
    End Sub

    Private Sub OnTabSelectedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        If Not (Me.MainTabControl.SelectedTab Is Me.OutputTabPage) Then
            Me.RunToolButton.ToolTipText = StringTable.GetString(6725)
            Calculations.UpdateInfo(IIf(SecondOptionRadio.Checked, Enums.TipoDistribuzione.Gumbel, Enums.TipoDistribuzione.TCEV))
        Else
            Me.RunToolButton.ToolTipText = StringTable.GetString(7004)
            MainTabs.SelectedTab = ResultsTabPage
            Calculations.UpdateInfo(IIf(MethodTwoRadio.Checked, Enums.TipoDistribuzione.Gumbel, Enums.TipoDistribuzione.TCEV))
        End If

        SeriesControl.Enabled = MainTabControl.SelectedTab Is InputTabPage
    End Sub

    Private Sub ShowHelpTopic(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpButton.Click
        Help.ShowHelp(Me, Me.HelpProvider.HelpNamespace)
    End Sub


End Class
End Namespace
