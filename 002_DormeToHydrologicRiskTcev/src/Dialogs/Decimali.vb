Imports System.Globalization
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace Dialogs
''' <summary>
''' Imposta quante cifre decimali mostra un tipo di valore, con l'anteprima di un valore di esempio.
''' </summary>
Partial Public Class Decimali

    Private nomeImpostazione As String
    Private valore As Double
    Private nfi As NumberFormatInfo

    Public Sub New(ByVal tipo As TipoCifreDecimali, ByVal valore As Double, ByVal nfi As NumberFormatInfo)
        InitializeComponent()
        Me.valore = valore
        Me.nfi = nfi
        Select Case tipo
            Case TipoCifreDecimali.Minimo : nomeImpostazione = "nbDecMin"
            Case TipoCifreDecimali.Massimo : nomeImpostazione = "nbDecMax"
            Case TipoCifreDecimali.Media : nomeImpostazione = "nbDecMedia"
            Case TipoCifreDecimali.DevStd : nomeImpostazione = "nbDecDevStd"
            Case TipoCifreDecimali.CoeffVariazione : nomeImpostazione = "nbDecCoeffVariazione"
            Case TipoCifreDecimali.Asimmetria : nomeImpostazione = "nbDecAsimmetria"
            Case TipoCifreDecimali.DatoSerie : nomeImpostazione = "nbDecDato"
            Case TipoCifreDecimali.ParametriTcev : nomeImpostazione = "nbDecParTcev"
            Case TipoCifreDecimali.ParametriGumbel : nomeImpostazione = "nbDecParGumbel"
            Case TipoCifreDecimali.VariabileCasuale : nomeImpostazione = "nbDecX"
            Case TipoCifreDecimali.TempoRitorno : nomeImpostazione = "nbDecT"
            Case TipoCifreDecimali.FattoreCrescita : nomeImpostazione = "nbDecKT"
        End Select
        DecimalsUpDown.Value = AppSettingsAccess.AppSettings(nomeImpostazione)
        MostraAnteprima(Me, EventArgs.Empty)
    End Sub

    Private Sub MostraAnteprima(ByVal sender As Object, ByVal e As EventArgs) Handles DecimalsUpDown.ValueChanged
        PreviewLabel.Text = valore.ToString(Tcev.FormatZeroPadding(CInt(DecimalsUpDown.Value)), nfi)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        AppSettingsAccess.AppSettings(nomeImpostazione) = CInt(DecimalsUpDown.Value)
        AppSettingsAccess.AppSettings.Save()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
