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

    Private Sub OnStimaClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunToolButton.Click, StopToolStripButton.Click
        If sender Is StopToolStripButton Then
            StopToolStripButton.Enabled = False
            RunToolButton.Enabled = True
            If Tcev0RadioButton.Checked Then
                TcevStatistics.CancelStimaTcevLiv0()
            ElseIf Tcev1RadioButton.Checked Then
                TcevStatistics.CancelStimaTcevLiv1()
            ElseIf Tcev2RadioButton.Checked Then
                TcevStatistics.CancelStimaTcevLiv2()
            ElseIf GumbelRadioButton.Checked Then
                TcevStatistics.CancelStimaGumbel()
            End If
        Else
            ValidationProvider.Clear()
            If MainTabControl.SelectedTab Is OutputTabPage Then
                If MethodTwoRadio.Checked Then
                    TcevStatistics.SetParametriGumbel(ParseInput(AlfaDirettaTextBox), ParseInput(EpsilonDirettaTextBox))
                Else
                    If SeriePar1RadioButton.Checked Then
                        TcevStatistics.SetParametriStar(ParseInput(LsDirettaTextBox), ParseInput(TsDirettaTextBox), ParseInput(L1DirettaTextBox), ParseInput(T1DirettaTextBox))

                        L2DirettaTextBox.Text = TcevStatistics.L2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                        T2DirettaTextBox.Text = TcevStatistics.T2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)

                    ElseIf SeriePar2RadioButton.Checked Then
                        TcevStatistics.SetParametri(ParseInput(L1DirettaTextBox), ParseInput(T1DirettaTextBox), ParseInput(L2DirettaTextBox), ParseInput(T2DirettaTextBox))

                        LsDirettaTextBox.Text = TcevStatistics.Ls.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                        TsDirettaTextBox.Text = TcevStatistics.Ts.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)

                    ElseIf SeriePar3RadioButton.Checked Then
                        TcevStatistics.SetParametriCurvaCrescita(ParseInput(LsDirettaTextBox), ParseInput(TsDirettaTextBox), ParseInput(L1DirettaTextBox))
                        T1DirettaTextBox.Text = ""
                        L2DirettaTextBox.Text = ""
                        T2DirettaTextBox.Text = ""
                    End If
                End If
                Calculations.UpdateInfo(IIf(MethodTwoRadio.Checked, Enums.TipoDistribuzione.Gumbel, Enums.TipoDistribuzione.TCEV))
                RefreshStimaStatus()
            Else
                StopToolStripButton.Enabled = True
                RunToolButton.Enabled = False
                ResetSampleStatus()
                If Tcev0RadioButton.Checked Then
                    TcevStatistics.StimaTcevLiv0()
                ElseIf Tcev1RadioButton.Checked Then
                    TcevStatistics.StimaTcevLiv1(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox))
                ElseIf Tcev2RadioButton.Checked Then
                    TcevStatistics.StimaTcevLiv2(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox), ParseInput(ThirdInputTextBox))
                ElseIf Tcev3RadioButton.Checked Then
                    TcevStatistics.StimaTcevLiv3(ParseInput(FirstInputTextBox), ParseInput(SecondInputTextBox), ParseInput(ThirdInputTextBox), ParseInput(MediaTextBox))
                ElseIf GumbelRadioButton.Checked Then
                    TcevStatistics.StimaGumbel(IIf(ModeRadioTwo.Checked, Enums.TipoStima.Momenti, Enums.TipoStima.MassimaVerosimiglianza))
                End If
            End If
        End If
    End Sub

    Private Sub ClearResultFields()
        FirstInputTextBox.Text = ""
        SecondInputTextBox.Text = ""
        ThirdInputTextBox.Text = ""
        T1TextBox.Text = ""
        L2TextBox.Text = ""
        T2TextBox.Text = ""
        MediaTextBox.Text = ""
        AlfaTextBox.Text = ""
        EpsilonTextBox.Text = ""
        SetDecButton.Enabled = False
        ValidationProvider.Clear()
    End Sub

    Private Sub ClearParameterFields()
        LsDirettaTextBox.Text = ""
        TsDirettaTextBox.Text = ""
        L1DirettaTextBox.Text = ""
        T1DirettaTextBox.Text = ""
        L2DirettaTextBox.Text = ""
        T2DirettaTextBox.Text = ""
        AlfaDirettaTextBox.Text = ""
        EpsilonDirettaTextBox.Text = ""
        ValidationProvider.Clear()
    End Sub

    Private Sub HandleCopyPasteKeys(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FirstInputTextBox.KeyDown, SecondInputTextBox.KeyDown, ThirdInputTextBox.KeyDown, MediaTextBox.KeyDown, T1DirettaTextBox.KeyDown, L2DirettaTextBox.KeyDown, LsDirettaTextBox.KeyDown, L1DirettaTextBox.KeyDown, T2DirettaTextBox.KeyDown, TsDirettaTextBox.KeyDown, AlfaDirettaTextBox.KeyDown, EpsilonDirettaTextBox.KeyDown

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


    Private Sub FilterNumericKeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles FirstInputTextBox.KeyPress, SecondInputTextBox.KeyPress, ThirdInputTextBox.KeyPress, MediaTextBox.KeyPress, T1DirettaTextBox.KeyPress, L2DirettaTextBox.KeyPress, LsDirettaTextBox.KeyPress, L1DirettaTextBox.KeyPress, T2DirettaTextBox.KeyPress, TsDirettaTextBox.KeyPress, AlfaDirettaTextBox.KeyPress, EpsilonDirettaTextBox.KeyPress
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


    Private Sub EditDecimals(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDecButton.Click
        Dim dialog As Dialogs.Decimali = Nothing
        If GumbelRadioButton.Checked Then
            dialog = New Dialogs.Decimali(Enums.TipoCifreDecimali.ParametriGumbel, Double.Parse(EpsilonTextBox.Text, _numberFormat), _numberFormat)
        Else
            dialog = New Dialogs.Decimali(Enums.TipoCifreDecimali.ParametriTcev, Double.Parse(FirstInputTextBox.Text, _numberFormat), _numberFormat)
        End If
        If dialog IsNot Nothing Then


            dialog.ShowDialog(Me)
            If dialog.DialogResult = Windows.Forms.DialogResult.OK Then
                If GumbelRadioButton.Checked Then
                    AlfaTextBox.Text = TcevStatistics.Alfa.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
                    EpsilonTextBox.Text = TcevStatistics.Epsilon.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
                Else

                    FirstInputTextBox.Text = TcevStatistics.Ls.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    SecondInputTextBox.Text = TcevStatistics.Ts.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    ThirdInputTextBox.Text = TcevStatistics.L1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    T1TextBox.Text = TcevStatistics.T1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    L2TextBox.Text = TcevStatistics.L2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                    T2TextBox.Text = TcevStatistics.T2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
                End If
            End If
        End If


    End Sub

    Private Sub ResetForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripButton.Click
        TcevStatistics.Reset()
        ClearResultFields()
        ClearParameterFields()
        ProgressControl.Reset()
    End Sub

    Private Sub OnTabSelectedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTabControl.SelectedIndexChanged
        If Not (Me.MainTabControl.SelectedTab Is Me.OutputTabPage) Then
            Me.RunToolButton.ToolTipText = StringTable.GetString(6725)
            Calculations.UpdateInfo(IIf(GumbelRadioButton.Checked, Enums.TipoDistribuzione.Gumbel, Enums.TipoDistribuzione.TCEV))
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
