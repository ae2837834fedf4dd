' Connects the series editor's controls to the SerieData object and to user actions. When
' SerieData reports a loaded series, BindSeries points the BindingSource at SerieData.Dati, and
' the navigator and list box both read from that BindingSource; the reset event detaches all three
' again. Every list change makes SerieData recompute its sample statistics, after which
' ShowStatistics refreshes the text boxes with per-statistic decimal counts from the app settings.
' The _isAdding flag, set by the Add button, decides whether Confirm appends a new value or
' overwrites the current one; Confirm and Cancel clear it again.
#Region "Imports"

Imports System.Globalization
Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.Dialogs

#End Region

Namespace UserControls
Partial Public Class SerieUser
    Inherits System.Windows.Forms.UserControl

#Region "Variables"

#End Region

#Region "Methods"

#Region "Private"

    ''' <summary>
    ''' Detaches the controls from the series and disables the edit buttons, since no value can be
    ''' edited without data. ShowStatistics then shows whatever SerieData now reports for the
    ''' cleared series.
    ''' </summary>
    Private Sub UnbindSeries(ByVal e As System.Object, ByVal g As System.EventArgs) Handles SerieData.SerieAzzerata

        DataSource.DataSource = Nothing
        DataNavigator.BindingSource = Nothing
        SeriesListBox.DataSource = Nothing
        SetButtonsEnabled(False)

        UpdateStatusLabel()

        ConfirmButton.Enabled = False
        CancelButton.Enabled = False

        ShowStatistics()

    End Sub

    ''' <summary>
    ''' Unbinding first resets every control and button before the new list is attached. Because the
    ''' navigator and list box share one BindingSource, moving the position in either one moves it
    ''' in the other.
    ''' </summary>
    Private Sub BindSeries(ByVal e As System.Object, ByVal g As System.EventArgs) Handles SerieData.SerieCaricata

        UnbindSeries(Me, EventArgs.Empty)

        DataSource.DataSource = SerieData.Dati

        DataNavigator.BindingSource = Me.DataSource

        SeriesListBox.DataSource = Me.DataSource

        SetButtonsEnabled(True)

        UpdateStatusLabel()

        ShowStatistics()

    End Sub

    Private Sub ShowInfoMessage(ByVal e As System.Object, ByVal g As System.EventArgs) Handles SerieData.SerieSalvata

        MessageBox.Show(Constants.MsgSerieSalvata, Constants.MsgInfo, MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Only reads the statistics SerieData already holds and does not recompute them;
    ''' OnSeriesListChanged calls StatisticheCampione first. All values are formatted with
    ''' _numberFormat, and EditDecimals parses these same texts back with it.
    ''' </summary>
    Private Sub ShowStatistics()

        DimTextBox.Text = SerieData.NumeroDati.ToString()

        MinTextBox.Text = SerieData.Min.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecMin), _numberFormat)
        MaxTextBox.Text = SerieData.Max.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecMax), _numberFormat)
        MediaTextBox.Text = SerieData.Media.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecMedia), _numberFormat)
        SqmTextBox.Text = SerieData.Sqm.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecDevStd), _numberFormat)
        CoeffVarTextBox.Text = SerieData.CoeffVariazione.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecCoeffVariazione), _numberFormat)
        AsimmetriaTextBox.Text = SerieData.CoeffAsimmetria.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecAsimmetria), _numberFormat)

        ' List items use the same decimal count as the current value box, so both show a value
        ' alike.
        SeriesListBox.FormatString = Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecDato)

        ' Also reformats the current value, so a new nbDecDato shows at once.
        ShowCurrentValue(Me, EventArgs.Empty)

    End Sub

#Region "Events Handlers"

    Private Sub ShowCurrentValue(ByVal e As System.Object, ByVal g As System.EventArgs) Handles DataSource.CurrentChanged

        Dim valore As Double

        ' Current is Nothing when the list is empty or unbound. The text box then keeps its
        ' previous text.
        ' Mono's BindingSource.Current throws outside the list where .NET returns Nothing.
        If Not DataSource Is Nothing AndAlso DataSource.Position >= 0 AndAlso DataSource.Position < DataSource.Count AndAlso Not DataSource.Current Is Nothing Then

            ' Both the ToString and the Parse use the current culture, so the value round-trips
            ' before it is reformatted with _numberFormat.
            valore = Double.Parse(DataSource.Current.ToString)

            CurrTextBox.Text = valore.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecDato), _numberFormat)

        End If

    End Sub

    ''' <summary>
    ''' Evento al cambiamento del Campione
    ''' </summary>
    Private Sub OnSeriesListChanged(ByVal e As Object, ByVal g As System.ComponentModel.ListChangedEventArgs) Handles DataSource.ListChanged

        If SerieData Is Nothing Then Return ' Mono's BindingSource.EndInit raises ListChanged inside InitializeComponent
        ' Statistics must be recomputed before ShowStatistics reads them.
        SerieData.StatisticheCampione()

        ShowStatistics()

    End Sub

    ''' <summary>
    ''' The three buttons share one handler. EditButton starts editing the current value, ConfirmButton
    ''' commits the typed value, and CancelButton abandons the edit.
    ''' </summary>
    Private Sub OnSaveClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles EditButton.Click, ConfirmButton.Click, CancelButton.Click

        If e Is Me.EditButton Then

            SetEditMode(True)

            CurrTextBox.Focus()

        ElseIf e Is Me.ConfirmButton Then

            Try

                ' Parsed with the same _numberFormat used for display. On a FormatException edit
                ' mode stays on and the list is unchanged, so the user can correct the text.
                Dim valore As Double = Double.Parse(CurrTextBox.Text, _numberFormat)

                Dim posizione As Integer

                ' With no value in the list there is nothing to edit, so the value is added.
                If _isAdding OrElse DataSource.Count = 0 Then

                    ' Add returns the index of the new item; with five values already present it
                    ' returns 5. Moving Position there selects the new value in the list box and
                    ' navigator.
                    posizione = DataSource.Add(valore)

                    _isAdding = False

                    DataSource.Position = posizione

                    UpdateStatusLabel()

                Else

                    ' Overwrites the value at the current position instead of adding one.
                    DataSource(DataSource.Position) = valore
                    DataSource.ResetBindings(False) ' Mono raises no ListChanged when an item is set, and its ListBox rereads items only on a reset
                    SeriesListBox.SelectedIndex = DataSource.Position ' Mono's reset clears the selection

                End If

                SetEditMode(False)

            Catch ex As FormatException

                MessageBox.Show(Constants.MsgDatoErratoInserito, Constants.MsgErrore, MessageBoxButtons.OK, MessageBoxIcon.Error)

            End Try

        ElseIf e Is Me.CancelButton Then

            SetEditMode(False)

            ' StartNewEntry cleared the selection, so an abandoned add returns to the first value.
            ' ShowCurrentValue then refills the box that StartNewEntry emptied.
            If _isAdding Then DataSource.Position = 0

            ShowCurrentValue(Me, EventArgs.Empty)

            SeriesListBox.Focus()

            _isAdding = False

        End If

    End Sub

    ''' <summary>
    ''' Prepares an empty value box for a new value; setting _isAdding makes the next Confirm append
    ''' rather than overwrite.
    ''' </summary>
    Private Sub StartNewEntry(ByVal e As System.Object, ByVal g As System.EventArgs) Handles AddButton.Click

        _isAdding = True

        SeriesListBox.SelectedItem = Nothing

        CurrTextBox.Text = ""

        CurrTextBox.Focus()

        SetEditMode(True)

    End Sub

    Private Sub OnDataToolbarClick(ByVal e As System.Object, ByVal g As System.EventArgs) Handles ImportButton.Click, ExportButton.Click, CloseButton.Click

        ' Every toolbar action is ignored while there is no series object.
        If Not SerieData Is Nothing Then

            If e Is ImportButton Then

                ' This handler binds nothing itself; BindSeries rebinds the controls when
                ' SerieData raises SerieCaricata.
                SerieData.LeggiTxt()

            ElseIf e Is CloseButton Then

                ' The reset defaults to Yes (Button1), while deleting a single value defaults to
                ' No.
                Dim ris As DialogResult = MessageBox.Show(Constants.MsgVuoiAzzerareSerie, Constants.MsgInfo, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If ris = Windows.Forms.DialogResult.Yes Then

                    Call SerieData.ResetDati()

                    ' With an empty list ShowCurrentValue leaves the old text in place, so the box
                    ' is cleared here.
                    CurrTextBox.Text = ""

                Else

                    Return

                End If

            ElseIf e Is ExportButton Then

                SerieData.SalvaTxt()

            End If

        End If

    End Sub

    Private Sub ConfirmRemoveCurrent(ByVal e As System.Object, ByVal g As System.EventArgs) Handles DeleteButton.Click

        ' An empty list has no current value to delete.
        If DataSource.Count = 0 Then Return

        ' The prompt names the current value, and its default answer is No.
        Dim ris As DialogResult = MessageBox.Show(Constants.MsgVuoiEliminareDato1 & DataSource.Current.ToString & Constants.MsgVuoiEliminareDato2, _
                                                  Constants.MsgInfo, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        Select Case ris

            Case Windows.Forms.DialogResult.Yes

                ' RemoveCurrent raises ListChanged, so the statistics are recomputed without an
                ' explicit call.
                DataSource.RemoveCurrent()

                UpdateStatusLabel()

            Case Windows.Forms.DialogResult.No

                Return

        End Select

    End Sub

    ''' <summary>
    ''' A character taken from the string table is turned into a period. Any key missing from the
    ''' allowed set, and any second period, is suppressed by setting KeyChar to ChrW(0).
    ''' </summary>
    Private Sub OnDecimalKeyPress(ByVal e As System.Object, ByVal g As System.Windows.Forms.KeyPressEventArgs) Handles CurrTextBox.KeyPress

        Dim caratteri As String = StringTable.rb(3362)

        If CStr(g.KeyChar) = StringTable.rb(3376) Then g.KeyChar = ChrW(46)

        If caratteri.IndexOf(g.KeyChar) = -1 OrElse (g.KeyChar = "."c AndAlso CType(e, TextBox).Text.IndexOf(g.KeyChar) <> -1) Then

            g.KeyChar = ChrW(0)

        End If

    End Sub

    ''' <summary>
    ''' Each button opens the Decimali dialog with its statistic kind and the value now shown,
    ''' parsed back with _numberFormat. After OK, ShowStatistics rereads the decimal counts from
    ''' AppSettings and reformats every box.
    ''' </summary>
    Private Sub EditDecimals(ByVal e As System.Object, ByVal g As System.EventArgs) Handles DecMinButton.Click, DecMaxButton.Click, DecMediaButton.Click, _
          DecDevStdButton.Click, DecCoeffVarButton.Click, DecAsimmetriaButton.Click, DecDatoButton.Click

        Dim dialogo As Decimali = Nothing

        If e Is DecMinButton Then

            dialogo = New Decimali(TipoCifreDecimali.Minimo, Double.Parse(MinTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecMaxButton Then

            dialogo = New Decimali(TipoCifreDecimali.Massimo, Double.Parse(MaxTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecMediaButton Then

            dialogo = New Decimali(TipoCifreDecimali.Media, Double.Parse(MediaTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecDevStdButton Then

            dialogo = New Decimali(TipoCifreDecimali.DevStd, Double.Parse(SqmTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecCoeffVarButton Then

            dialogo = New Decimali(TipoCifreDecimali.CoeffVariazione, Double.Parse(CoeffVarTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecAsimmetriaButton Then

            dialogo = New Decimali(TipoCifreDecimali.Asimmetria, Double.Parse(AsimmetriaTextBox.Text, _numberFormat), _numberFormat)

        ElseIf e Is DecDatoButton Then

            ' Val reads an empty value box (no value shown yet, or an abandoned add) as 0.
            dialogo = New Decimali(TipoCifreDecimali.DatoSerie, Val(CurrTextBox.Text), _numberFormat)

        End If

        If Not dialogo Is Nothing Then

            dialogo.ShowDialog(Me)

            If dialogo.DialogResult = Windows.Forms.DialogResult.OK Then

                ShowStatistics()

            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            dialogo.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Sorts SerieData.Dati in place; passing True to DoubleComparer gives ascending order. Sorting
    ''' the underlying list bypasses the BindingSource, so ResetBindings(False) makes the bound
    ''' controls reread it. The reset also raises ListChanged, which recomputes the statistics.
    ''' </summary>
    Private Sub SortSeries(ByVal e As System.Object, ByVal g As System.EventArgs) Handles SortAscButton.Click, SortDescButton.Click

        SerieData.Dati.Sort(New DoubleComparer(e Is SortAscButton))

        DataSource.ResetBindings(False)

    End Sub

#End Region

#End Region

#End Region

End Class
End Namespace
