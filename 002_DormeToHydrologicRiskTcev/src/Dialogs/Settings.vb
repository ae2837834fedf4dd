' Lets the user edit the approximation setting and the maximum iteration count, and saves them
' only on OK. The approximation is chosen on a trackbar as a negative power of ten and echoed in a
' text box. The iteration count is kept in step between an up-down control and a trackbar.
Imports System.Globalization
Namespace Dialogs
Partial Public Class Settings

    Inherits System.Windows.Forms.Form
    Sub New()
        InitializeComponent()
        ' Number format with no grouping and the invariant decimal point, so a value such as
        ' 0.0001 reads the same in every locale.
        nfi = New NumberFormatInfo
        nfi.NumberGroupSeparator = ""
        nfi.NumberDecimalSeparator = System.Globalization.NumberFormatInfo.InvariantInfo.NumberDecimalSeparator
    End Sub

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main.SetHelpNamespace(Help)
        PopulateControls()
    End Sub
    Private nfi As NumberFormatInfo

    Private Sub PopulateControls()

        With ApproximationTextBox
            .Text = AppSettingsAccess.AppSettings.approx.ToString(nfi)
        End With

        With ApproximationTrackBar
            ' The trackbar holds the exponent: approx 0.001 gives 3, and a value between powers of
            ' ten is rounded, so 0.0005 (3.30) shows as 3.
            .Value = -Math.Log10(AppSettingsAccess.AppSettings.approx)
        End With
        With IterationsUpDown
            .Value = AppSettingsAccess.AppSettings.nbMaxIter
        End With
        With IterationsTrackBar
            .Value = AppSettingsAccess.AppSettings.nbMaxIter
        End With

    End Sub
    Private Sub Slider_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApproximationTrackBar.Scroll, IterationsTrackBar.Scroll
        If sender Is ApproximationTrackBar Then
            ' Position 4 shows 10^-4 = 0.0001; the text box only displays the value.
            ApproximationTextBox.Text = (10 ^ (-ApproximationTrackBar.Value)).ToString(nfi)
        Else
            ' This fires the up-down's ValueChanged, which writes the same value back to the
            ' trackbar.
            IterationsUpDown.Value = IterationsTrackBar.Value
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' Saved from the trackbar exponent, not from the text box.
        AppSettingsAccess.AppSettings.approx = (10 ^ (-ApproximationTrackBar.Value))
        AppSettingsAccess.AppSettings.nbMaxIter = IterationsTrackBar.Value
        AppSettingsAccess.AppSettings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub IterazioniNumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IterationsUpDown.ValueChanged
        If IterationsUpDown.Value > IterationsTrackBar.Maximum Then Return ' Mono's TrackBar ignores BeginInit: in InitializeComponent its range is not set yet
        IterationsTrackBar.Value = Convert.ToInt32(IterationsUpDown.Value)
    End Sub

    Private Sub Default_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultButton.Click
        ' The defaults are only shown here, read from the settings' declared defaults. They
        ' persist only when OK saves.
        Dim defaults As Configuration.SettingsPropertyCollection = AppSettingsAccess.AppSettings.Properties
        ' The declared default is stored as text, so it is parsed with the invariant culture to
        ' accept a dot whatever the user's locale.
        Dim approx As Double = Double.Parse(CStr(defaults("approx").DefaultValue), CultureInfo.InvariantCulture)
        ApproximationTextBox.Text = approx.ToString(nfi)
        ApproximationTrackBar.Value = -Math.Log10(approx)
        IterationsUpDown.Value = CInt(defaults("nbMaxIter").DefaultValue)
    End Sub
End Class
End Namespace
