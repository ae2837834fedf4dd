' Handles events for the TCEV/Gumbel estimation user control. Radio-button changes switch which
' panels show and which parameter boxes can be edited. Events raised by TcevStatistics (start,
' progress, reset, completion, failure) and by SerieData (loaded, reset) update the tabs, the
' status bar and the buttons. Most handlers end by calling Calculations.UpdateInfo with the
' distribution type that matches the current selection. Estimated values are written with
' _numberFormat, the same provider ParseInput reads with.
Imports System.Text
Imports System.Globalization
Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.TcevEventArgs

Namespace UserControls
    Partial Public Class TcevUser
        Inherits UserControl

        ''' <summary>
        ''' CheckedChanged fires on both checking and unchecking, but only the checking transition
        ''' acts. It locks all six parameter boxes, hides the right panel and the mean field, and
        ''' clears the results.
        ''' </summary>
        Private Sub ApplyTcevMode(e As Object, g As EventArgs) Handles Tcev0RadioButton.CheckedChanged
            If CType(e, RadioButton).Checked Then
                RightPanel.Visible = False
                LeftPanel.Visible = True
                FirstInputTextBox.ReadOnly = True
                SecondInputTextBox.ReadOnly = True
                ThirdInputTextBox.ReadOnly = True
                T1TextBox.ReadOnly = True
                L2TextBox.ReadOnly = True
                T2TextBox.ReadOnly = True
                MediaTextBox.Visible = False
                LabelMedia.Visible = False
                ClearResultFields()
                Calculations.UpdateInfo(TipoDistribuzione.TCEV)
            End If
        End Sub

        ''' <summary>
        ''' This runs for both directions of MethodTwoRadio, so exactly one of the two direct-input
        ''' panels is visible at any time.
        ''' </summary>
        Private Sub DistributionChanged(e As Object, g As EventArgs) Handles MethodTwoRadio.CheckedChanged
            TcevDirettaPanel.Visible = Not MethodTwoRadio.Checked
            GumbelDirettaPanel.Visible = MethodTwoRadio.Checked
            ' IIf returns Object and evaluates both branches, hence the CType back to
            ' TipoDistribuzione. Checked maps to Gumbel and unchecked to TCEV.
            Calculations.UpdateInfo(CType(IIf(MethodTwoRadio.Checked, TipoDistribuzione.Gumbel, TipoDistribuzione.TCEV), TipoDistribuzione))
            ClearParameterFields()
        End Sub

        ''' <summary>
        ''' One change fires this handler twice, once for the button being unchecked and once for
        ''' the one being checked. The final read-only state therefore follows whichever button is
        ''' checked after the second call.
        ''' </summary>
        Private Sub RefreshInputStates(e As Object, g As EventArgs) Handles SeriePar2RadioButton.CheckedChanged, SeriePar1RadioButton.CheckedChanged, SeriePar3RadioButton.CheckedChanged
            Me.ClearParameterFields()
            ' Option 1 makes Ls, Ts, L1 and T1 editable and locks L2 and T2. Option 2 locks Ls and
            ' Ts and opens L1, T1, L2 and T2. Any other case opens only Ls, Ts and L1.
            If SeriePar1RadioButton.Checked Then
                LsDirettaTextBox.ReadOnly = False
                TsDirettaTextBox.ReadOnly = False
                L1DirettaTextBox.ReadOnly = False
                T1DirettaTextBox.ReadOnly = False
                L2DirettaTextBox.ReadOnly = True
                T2DirettaTextBox.ReadOnly = True
            ElseIf SeriePar2RadioButton.Checked Then
                LsDirettaTextBox.ReadOnly = True
                TsDirettaTextBox.ReadOnly = True
                L1DirettaTextBox.ReadOnly = False
                T1DirettaTextBox.ReadOnly = False
                L2DirettaTextBox.ReadOnly = False
                T2DirettaTextBox.ReadOnly = False
            Else
                LsDirettaTextBox.ReadOnly = False
                TsDirettaTextBox.ReadOnly = False
                L1DirettaTextBox.ReadOnly = False
                T1DirettaTextBox.ReadOnly = True
                L2DirettaTextBox.ReadOnly = True
                T2DirettaTextBox.ReadOnly = True
            End If
        End Sub

        ''' <summary>
        ''' Repaints the tab, toolbar and status bar, then calls DoEvents so the progress bar and
        ''' the tab switch paint before control returns to the code that raised CalcoloIniziato.
        ''' </summary>
        Private Sub ShowActiveTab(e As Object, g As EventArgs) Handles TcevStatistics.CalcoloIniziato
            StatusProgressBar.Visible = True
            MainTabs.SelectedTab = SecondTab
            SecondTab.Refresh()
            MainToolStrip.Refresh()
            StatusBar.Refresh()
            Application.DoEvents()
        End Sub

        Private Sub ReportProgress(e As Object, g As ProgressEventArgs) Handles TcevStatistics.Progress
            ' ProgressBar.Value throws ArgumentOutOfRangeException if Percentuale falls outside
            ' the bar's Minimum..Maximum range.
            StatusProgressBar.Value = g.Percentuale
        End Sub

        Private Sub UpdateEstimateState(e As Object, g As EventArgs) Handles TcevStatistics.StimaAzzerata
            StatusMessageLabel.Image = My.Resources.Bitmap21
            StatusMessageLabel.Text = TcevStatistics.DescrizioneStimaEseguita
            Dim tipo As TipoDistribuzione
            ' Gumbel applies when the input tab shows with GumbelRadioButton checked, or the
            ' output tab shows with MethodTwoRadio checked. Every other combination yields TCEV.
            If (MainTabControl.SelectedTab Is InputTabPage AndAlso GumbelRadioButton.Checked) OrElse (MainTabControl.SelectedTab Is OutputTabPage AndAlso MethodTwoRadio.Checked) Then
                tipo = TipoDistribuzione.Gumbel
            Else
                tipo = TipoDistribuzione.TCEV
            End If
            Calculations.UpdateInfo(tipo)
        End Sub

        Private Sub ShowEstimateCompleted(e As Object, g As StimaCompletataEventArgs) Handles TcevStatistics.StimaCompletata
            ' The format string comes from Tcev.FormatZeroPadding with the nbDecParTcev setting.
            ' L1, T1, L2 and T2 come from the event args, while Ls and Ts are read from
            ' TcevStatistics itself.
            ThirdInputTextBox.Text = g.L1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            T1TextBox.Text = g.T1.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            L2TextBox.Text = g.L2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            T2TextBox.Text = g.T2.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            FirstInputTextBox.Text = TcevStatistics.Ls.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            SecondInputTextBox.Text = TcevStatistics.Ts.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParTcev), _numberFormat)
            RefreshStimaStatus()
            ' After success, SetDec and Run are enabled and Stop is disabled.
            SetDecButton.Enabled = True
            StopToolStripButton.Enabled = False
            RunToolButton.Enabled = True
            Calculations.UpdateInfo(TipoDistribuzione.TCEV)
        End Sub

        Private Sub ShowEstimateFailed(e As Object, g As StimaFallitaEventArgs) Handles TcevStatistics.StimaFallita
            StatusTimeLabel.Text = g.DescrizioneMotivo
            ' Nessuno shows Bitmap20, MaxIterReached shows Bitmap22, and any other reason shows
            ' Bitmap21. Unlike the completion handlers, this one hides the progress bar and
            ' disables SetDec.
            If g.Motivo <> StatoSoluzione.Nessuno AndAlso g.Motivo <> StatoSoluzione.MaxIterReached Then
                StatusTimeLabel.Image = My.Resources.Bitmap21
            ElseIf g.Motivo = StatoSoluzione.MaxIterReached Then
                StatusTimeLabel.Image = My.Resources.Bitmap22
            Else
                StatusTimeLabel.Image = My.Resources.Bitmap20
            End If
            StatusProgressBar.Visible = False
            SetDecButton.Enabled = False
            StopToolStripButton.Enabled = False
            RunToolButton.Enabled = True
            Calculations.UpdateInfo(CType(IIf(GumbelRadioButton.Checked, TipoDistribuzione.Gumbel, TipoDistribuzione.TCEV), TipoDistribuzione))
        End Sub

        Private Sub ShowGumbelEstimateCompleted(e As Object, g As StimaGumbelCompletataEventArgs) Handles TcevStatistics.StimaGumbelCompletata
            ' Gumbel parameters use their own decimal count, nbDecParGumbel.
            AlfaTextBox.Text = g.Alfa.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
            EpsilonTextBox.Text = g.Epsilon.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecParGumbel), _numberFormat)
            RefreshStimaStatus()
            SetDecButton.Enabled = True
            StopToolStripButton.Enabled = False
            RunToolButton.Enabled = True
            Calculations.UpdateInfo(TipoDistribuzione.Gumbel)
        End Sub

        Private Sub ShowDataMissingStatus(e As Object, g As EventArgs) Handles SerieData.SerieAzzerata
            ' The first tab's icon uses index 3 when the series is reset and index 2 when it is
            ' loaded.
            FirstTab.ImageIndex = 3
            StatusCountLabel.Image = My.Resources.Bitmap21
            StatusCountLabel.Text = StringTable.GetString(6936)
        End Sub

        Private Sub ShowDataCountStatus(e As Object, g As EventArgs) Handles SerieData.SerieCaricata
            FirstTab.ImageIndex = 2
            StatusCountLabel.Image = My.Resources.Bitmap20
            ' The count message is the series' NumeroDati placed between two string-table entries.
            StatusCountLabel.Text = StringTable.GetString(6968) & SerieData.NumeroDati.ToString() & StringTable.GetString(6998)
        End Sub

        ''' <summary>
        ''' On success this returns the parsed value and leaves any earlier error on the box in
        ''' place. On FormatException it puts an error icon at the box's middle-left with padding 2
        ''' and returns NaN, so callers must test Double.IsNaN.
        ''' </summary>
        Private Function ParseInput(e As TextBox) As Double
            Try
                Dim valore As Double = Double.Parse(e.Text, _numberFormat)
                ParseInput = valore
            Catch ex As FormatException
                ValidationProvider.SetError(e, StringTable.GetString(3341))
                ValidationProvider.SetIconPadding(e, 2)
                ValidationProvider.SetIconAlignment(e, ErrorIconAlignment.MiddleLeft)
                ParseInput = Double.NaN
            End Try
        End Function

        ''' <summary>
        ''' The first tab's icon returns to index 0 only when Tcev3RadioButton is unchecked and the
        ''' sample holds zero data; otherwise the icon is left as is.
        ''' </summary>
        Private Sub ResetSampleStatus()
            If Not Tcev3RadioButton.Checked Then
                If TcevStatistics.Campione.NumeroDati = 0 Then
                    FirstTab.ImageIndex = 0
                End If
            End If
        End Sub

    End Class
End Namespace
