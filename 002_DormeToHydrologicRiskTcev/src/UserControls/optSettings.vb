Imports System.Globalization
Namespace UserControls
Public Class optSettings
    Private numbFormat As NumberFormatInfo
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        numbFormat = New NumberFormatInfo
        numbFormat.NumberDecimalSeparator = NumberFormatInfo.InvariantInfo.NumberDecimalSeparator
        numbFormat.NumberGroupSeparator = ""
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub optSettings_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Settings_Update()
    End Sub
    Private Sub Settings_Update()
        ApproximationTextBox.Text = AppSettingsAccess.AppSettings.approx.ToString(numbFormat)
        ' The slider holds the exponent, -log10(approx): 0.001 gives 3. CInt rounds, and a result
        ' outside the slider's range (2 up to its maximum) throws.
        ApproximationTrackBar.Value = CInt(-Math.Log10(AppSettingsAccess.AppSettings.approx))
        IterationsUpDown.Value = AppSettingsAccess.AppSettings.nbMaxIter
        IterationsTrackBar.Value = AppSettingsAccess.AppSettings.nbMaxIter
    End Sub
    Private Sub AggiornaSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles IterationsTrackBar.Scroll, ApproximationTrackBar.Scroll
        If sender Is ApproximationTrackBar Then
            ' Exponent 3 gives 10^-3 = 0.001, shown with a "." decimal separator whatever the
            ' culture.
            ApproximationTextBox.Text = (10 ^ -ApproximationTrackBar.Value).ToString(numbFormat)
            AppSettingsAccess.AppSettings.approx = 10 ^ -ApproximationTrackBar.Value
        Else
            ' This raises ValueChanged, which sets the slider back to the same value; setting
            ' Value in code does not raise Scroll, so nothing loops.
            IterationsUpDown.Value = IterationsTrackBar.Value
            AppSettingsAccess.AppSettings.nbMaxIter = IterationsTrackBar.Value
        End If
        AppSettingsAccess.AppSettings.Save()
    End Sub
    Private Sub AggiornaTrackBar(ByVal sender As Object, ByVal e As System.EventArgs) Handles IterationsUpDown.ValueChanged
        If IterationsUpDown.Value > IterationsTrackBar.Maximum Then Return ' Mono's TrackBar ignores BeginInit: in InitializeComponent its range is not set yet
        IterationsTrackBar.Value = Convert.ToInt32(IterationsUpDown.Value)
        ' Setting the slider in code raises no Scroll, so a value from the box is saved here, once
        ' the control is shown (in InitializeComponent the box only takes its designer value).
        If IsHandleCreated Then AggiornaSettings(IterationsTrackBar, e)
    End Sub
    Private Sub RicostruisciSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetButton.Click
        AppSettingsAccess.AppSettings.Reset()
        Settings_Update()
    End Sub
End Class
End Namespace
