Imports DormeTo.HydrologicRisk.Tcev.Dialogs
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace UserControls
Public Class Calcoli

#Region "Variabili private"
    Private currentTcev As Tcev
    Private numberFormat As Globalization.NumberFormatInfo
    Private isGumbel As Boolean
#End Region

    Sub New()

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        numberFormat = New System.Globalization.NumberFormatInfo()
        ' An empty group separator and the invariant decimal separator make parsing and formatting
        ' ignore the user's culture, so a number always reads and prints with "." as the decimal
        ' point.
        numberFormat.NumberGroupSeparator = ""
        numberFormat.NumberDecimalSeparator = Globalization.NumberFormatInfo.InvariantInfo.NumberDecimalSeparator
    End Sub

    Sub New(ByVal tcevRif As Tcev)
        ' Me.New() builds the controls and numberFormat first, which UpdateInfo relies on.
        Me.New()
        SetTcev(tcevRif)
    End Sub

    ''' <summary>
    ''' Aggiorna il riferimento al Tcev
    ''' </summary>
    Public Sub SetTcev(ByVal newTcev As Tcev)
        currentTcev = newTcev
        ' Assigning a new Tcev always resets the view to TCEV.
        UpdateInfo(TipoDistribuzione.TCEV)
    End Sub

    ''' <summary>
    ''' Imposta lo stato del componente
    ''' </summary>
    ''' <param name="distribuzioneAttiva">
    ''' La distribuzione da indicare come attiva. Se è presente un computo
    ''' verrà visualizzato solo questo tipo
    ''' </param>
    Public Sub UpdateInfo(ByVal distribuzioneAttiva As TipoDistribuzione)
        ' isGumbel is stored even when no Tcev is set. It is read only when drawing the
        ' distribution.
        isGumbel = (distribuzioneAttiva = TipoDistribuzione.Gumbel)

        If Not currentTcev Is Nothing Then

            EstimateTypeLabel.Text = currentTcev.DescrizioneStimaEseguita

            Dim havStimati As Boolean = currentTcev.ParametriStimati OrElse (currentTcev.ParametriStimatiGumbel)

            ComputeTButton.Enabled = havStimati
            ComputeXButton.Enabled = havStimati
            ReturnPeriodBox.Enabled = havStimati
            ValueBox.Enabled = havStimati

            ' The results table needs a Gumbel fit or growth-curve parameters. TCEV parameters
            ' alone do not enable it.
            Dim havRisultati As Boolean = currentTcev.ParametriStimatiGumbel OrElse currentTcev.ParametriCurvaCrescitaStimati

            TableButton.Enabled = havRisultati

            ' The boxes are cleared only when neither the TCEV nor the Gumbel fit is available.
            If Not (currentTcev.ParametriStimati OrElse currentTcev.ParametriStimatiGumbel) Then
                ReturnPeriodBox.Text = ""
                ValueBox.Text = ""
                GrowthKTBox.Text = ""
                GrowthTBox.Text = ""
            End If

            ' The growth-curve controls are shown only once growth-curve parameters exist.
            CrescitaTitolo(currentTcev.ParametriCurvaCrescitaStimati)

            ' Forces both panels to repaint against the updated state.
            GrowthCurvePanel.Refresh()
            CdfPanel.Refresh()

        End If

    End Sub

    Private Sub Calcoli_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Main.SetHelpNamespace(HelpInfo)
    End Sub

    Private Function ParseTextBox(ByVal tb As TextBox) As Double
        Dim risultato As Double
        ' Tenta di convertire il testo presente nella casella di testo in un numero
        Try
            ' Empty text also raises FormatException, so a blank box returns NaN. Callers pass the
            ' result straight into the distribution methods without testing it.
            risultato = System.Double.Parse(tb.Text, numberFormat)
        Catch e As FormatException
            ' Se la conversione non va a buon fine, aggiunge
            ' una icona a tb per comunicare l'anomalia
            Me.InputErrors.SetError(tb, "Formato non corretto")
            ' Imposta il layout dell'errore
            Me.InputErrors.SetIconPadding(tb, 2)
            ' Imposta l'allineamento della icona sulla casella di testo
            Me.InputErrors.SetIconAlignment(tb, ErrorIconAlignment.MiddleLeft)
            ' Imposta il valore di risultato come non-numero (NaN)
            risultato = Double.NaN
        End Try

        ' Ritorna il numero
        Return risultato
    End Function


    Private Sub ComputeButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ComputeTButton.Click, ComputeXButton.Click
        Dim myEP As ErrorProvider = Me.InputErrors

        ' Removes icons from earlier failed parses before this parse can set new ones.
        myEP.Clear()

        ' TCEV parameters take precedence when both fits exist. isGumbel is not consulted here,
        ' and when neither fit exists the click does nothing.
        If currentTcev.ParametriStimati Then

            If sender Is ComputeTButton Then

                ' Reads the value box and writes the return period, using the return-period
                ' decimal count.
                ReturnPeriodBox.Text = currentTcev.TempoDiRitorno(ParseTextBox(ValueBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecT), numberFormat)

            ElseIf sender Is ComputeXButton Then

                ' Reads the return period and writes the value, using the value decimal count.
                ValueBox.Text = currentTcev.Frattile(ParseTextBox(ReturnPeriodBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecX), numberFormat)

            End If

        ElseIf currentTcev.ParametriStimatiGumbel Then
            If sender Is ComputeTButton Then

                ReturnPeriodBox.Text = currentTcev.TempoDiRitornoGumbel(ParseTextBox(ValueBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecT), numberFormat)

            ElseIf sender Is ComputeXButton Then

                ValueBox.Text = currentTcev.FrattileGumbel(ParseTextBox(ReturnPeriodBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecX), numberFormat)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Welcoming treatment for text inserting/deleting
    ''' </summary>
    ''' <param name="sender">Sender of the event</param>
    ''' <param name="e">Key event args</param>
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles ReturnPeriodBox.KeyDown, ValueBox.KeyDown, GrowthTBox.KeyDown, GrowthKTBox.KeyDown
        If e.Control() Then
            Select Case e.KeyCode
                Case System.Windows.Forms.Keys.C
                    If DirectCast(sender, TextBox).SelectedText <> "" Then
                        My.Computer.Clipboard.SetText(DirectCast(sender, TextBox).SelectedText)
                    End If
                Case System.Windows.Forms.Keys.V
                    ' Ignores Ctrl+V when the clipboard holds no text.
                    If Not My.Computer.Clipboard.ContainsText() Then Exit Sub
                    DirectCast(sender, TextBox).SelectedText = My.Computer.Clipboard.GetText(TextDataFormat.Text).ToString(numberFormat)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Welcoming treatment for text inserting/deleting
    ''' </summary>
    ''' <param name="sender">Sender of the event</param>
    ''' <param name="e">Key event args</param>
    Private Sub TextBox_KeyPress(ByVal sender As Object, _
                        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ReturnPeriodBox.KeyPress, ValueBox.KeyPress, GrowthTBox.KeyPress, GrowthKTBox.KeyPress

        Dim nfi As String = "0123456789-." & ControlChars.Back

        ' A typed comma is rewritten as the "." character before the allowed-character check
        ' below.
        If CStr(e.KeyChar) = "," Then
            e.KeyChar = Chr(46)
        End If

        If nfi.IndexOf(e.KeyChar) = -1 Then
            ' Setting KeyChar to Chr(0) discards the keystroke.
            e.KeyChar = Chr(0)
        ElseIf e.KeyChar = "."c Then
            If CType(sender, TextBox).Text.IndexOf(e.KeyChar) <> -1 Then
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Visualizza la finestra di modifica del formato decimale per la casella
    ''' text corrispondente al button premuto
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub DecimalsButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DecimalsTButton.Click, DecimalsXButton.Click, DecimalsT2Button.Click, DecimalsKTButton.Click

        Dim dialogo As Decimali = Nothing

        Dim bufferValue As Double

        ' Riscopre la casella di testo combinata con il button premuto
        If sender Is DecimalsTButton Then

            ' AllowDecimalPoint alone rejects a leading minus. A failed parse leaves bufferValue
            ' at 0, which is then handed to the dialog.
            Double.TryParse(ReturnPeriodBox.Text, System.Globalization.NumberStyles.AllowDecimalPoint, Me.numberFormat, bufferValue)

            dialogo = New Decimali(TipoCifreDecimali.TempoRitorno, bufferValue, Me.numberFormat)

        ElseIf sender Is DecimalsXButton Then

            Double.TryParse(ValueBox.Text, System.Globalization.NumberStyles.AllowDecimalPoint, Me.numberFormat, bufferValue)

            dialogo = New Decimali(TipoCifreDecimali.VariabileCasuale, bufferValue, Me.numberFormat)

        ElseIf sender Is DecimalsT2Button Then

            Double.TryParse(GrowthTBox.Text, Globalization.NumberStyles.AllowDecimalPoint, numberFormat, bufferValue)

            dialogo = New Decimali(TipoCifreDecimali.TempoRitorno, bufferValue, Me.numberFormat)

        ElseIf sender Is DecimalsKTButton Then

            Double.TryParse(GrowthKTBox.Text, Globalization.NumberStyles.AllowDecimalPoint, numberFormat, bufferValue)

            dialogo = New Decimali(TipoCifreDecimali.FattoreCrescita, bufferValue, Me.numberFormat)

        End If

        If dialogo Is Nothing Then Exit Sub

        ' Visualizza la casella di dialogo
        dialogo.ShowDialog(Me)
        dialogo.Dispose()

        ' Ricalcola il valore con il nuovo formato
        If sender Is DecimalsTButton AndAlso ValueBox.Text <> "" Then
            ComputeTButton.PerformClick()
        ElseIf sender Is DecimalsXButton AndAlso ReturnPeriodBox.Text <> "" Then
            ComputeXButton.PerformClick()
        ElseIf sender Is DecimalsT2Button AndAlso GrowthKTBox.Text <> "" Then
            GrowthTButton.PerformClick()
        ElseIf sender Is DecimalsKTButton AndAlso GrowthTBox.Text <> "" Then
            GrowthKTButton.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Visualizza o nasconde tutta la parte relativa alla curva di crescita
    ''' </summary>
    ''' <param name="visible">True per visualizzare i controlli, false per nasconderli</param>
    Private Sub CrescitaTitolo(ByVal visible As Boolean)

        GrowthTitleLabel.Visible = visible
        GrowthTLabel.Visible = visible
        GrowthKTLabel.Visible = visible
        GrowthTBox.Visible = visible
        GrowthKTBox.Visible = visible
        GrowthTButton.Visible = visible
        GrowthKTButton.Visible = visible
        DecimalsT2Button.Visible = visible
        DecimalsKTButton.Visible = visible

    End Sub

    Private Sub GrowthButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrowthTButton.Click, GrowthKTButton.Click
        InputErrors.Clear()

        ' Eta is recomputed on every click, before either growth conversion.
        currentTcev.CalcoloEta()

        If sender Is GrowthTButton Then
            ' Growth factor KT in, return period out.
            GrowthTBox.Text = currentTcev.TempoDiRitornoKT(ParseTextBox(GrowthKTBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecT), numberFormat)
        Else
            ' Return period in, growth factor KT out, using the KT decimal count.
            GrowthKTBox.Text = currentTcev.FattoreCrescita(ParseTextBox(GrowthTBox)).ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecKT), numberFormat)
        End If

    End Sub


    Private Sub GrowthCurvePanel_Paint(ByVal sender As Object, ByVal ev As PaintEventArgs) Handles GrowthCurvePanel.Paint

        If currentTcev Is Nothing Then Return

        ' Se la stima non e' stata effettuata non vogliamo visualizzare niente
        If Not currentTcev.ParametriCurvaCrescitaStimati Then Return

        ' A NaN Eta triggers one computation. If it is still NaN afterwards, the curve is not
        ' drawn.
        If Double.IsNaN(currentTcev.Eta) Then currentTcev.CalcoloEta()

        ' Se qualcosa non va non vogliamo disegnare
        If Double.IsNaN(currentTcev.Eta) Then Return

        Formula.DrawCurvaCrescita(ev.Graphics, GrowthCurvePanel.Size, currentTcev)

    End Sub

    Private Sub DrawCDF(ByVal sender As Object, ByVal ev As PaintEventArgs) Handles CdfPanel.Paint
        If currentTcev Is Nothing Then Return

        ' With Gumbel requested, Gumbel is drawn unless the current distribution is TCEV, which
        ' falls through to the TCEV plot. Without the request, Gumbel is drawn only when the
        ' current distribution is Gumbel.
        If isGumbel AndAlso currentTcev.DistribuzioneCorrente <> TipoDistribuzione.TCEV Then
            Formula.DrawGumbel(ev.Graphics, CdfPanel.Size, currentTcev)
        ElseIf isGumbel OrElse currentTcev.DistribuzioneCorrente <> TipoDistribuzione.Gumbel Then
            Formula.DrawTcev(ev.Graphics, CdfPanel.Size, currentTcev)
        Else
            Formula.DrawGumbel(ev.Graphics, CdfPanel.Size, currentTcev)
        End If
    End Sub

    Private Sub TabellaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TableButton.Click
        Dim frm As New TabellaRisultati(currentTcev)
        frm.ShowDialog(Me)
        frm.Dispose()
    End Sub
End Class
End Namespace
