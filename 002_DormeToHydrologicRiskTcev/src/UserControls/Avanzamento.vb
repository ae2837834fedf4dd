' A user control that displays the progress of a Tcev estimation by handling the events of the
' Tcev instance it holds. A calculation start clears every label and the image. Progress events
' move the indicator. Each numerical-solution event fills the labels and picks a status image.
' Completion sets the indicator to 100 with the success image, and failure sets it to 0 with the
' failure image. A Tcev must be supplied through the constructor or SetTcev before any event
' reaches the control.
Namespace UserControls
Public Class Avanzamento

#Region "Campi"

    Dim formatoApprox As String
    Private WithEvents _tcev As Tcev

#End Region

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        formatoApprox = "0." + New String("0"c, CInt(Math.Abs(System.Math.Log10(AppSettingsAccess.AppSettings.approx))) + 1)
    End Sub
    Public Sub New(ByVal newTcev As Tcev)
        Me.New()
        Me._tcev = newTcev
    End Sub

#Region "Proprieta e Metodi"

''' <summary>
''' Assigning to the WithEvents field detaches the handlers from the previous instance and attaches
''' them to the new one.
''' </summary>
Public Sub SetTcev(ByVal newtcev As Tcev)
    Me._tcev = newtcev
End Sub

Public Sub Reset()
    StatusPicture.Image = My.Resources.Bitmap23
    FunctionTypeLabel.Text = ""
    ApproximationLabel.Text = ""
    IterationsLabel.Text = ""
    SolutionReachedLabel.Text = ""
    FailureReasonLabel.Text = ""
    FunctionValueLabel.Text = ""
    MessageLabel.Text = ""
    ProgressIndicator.Value = 0
End Sub


#End Region

#Region "Gestori Eventi"

Private Sub Avanzamento_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Main.SetHelpNamespace(HelpMessages)
End Sub

''' <summary>
''' Clearing on start keeps a previous run's values from mixing with the new one.
''' </summary>
Private Sub StimaCalcoloIniziato(ByVal sender As Object, ByVal e As EventArgs) Handles _tcev.CalcoloIniziato
    Reset()
End Sub

Private Sub StimaProgress(ByVal sender As Object, ByVal e As TcevEventArgs.ProgressEventArgs) Handles _tcev.Progress
    ' The percentage is written unchanged, so it must fall within the indicator's range.
    ProgressIndicator.Value = e.Percentuale
End Sub

Private Sub StimaSoluzioneNumerica(ByVal sender As Object, ByVal e As TcevEventArgs.SoluzioneNumericaEventArgs) Handles _tcev.SoluzioneNumerica
    FunctionTypeLabel.Text = e.TipoFunzione.ToString
    ApproximationLabel.Text = e.Approssimazione.ToString(formatoApprox)
    IterationsLabel.Text = e.Iterazioni.ToString
    SolutionReachedLabel.Text = TraduciBooleano(e.SoluzioneRaggiunta)
    FailureReasonLabel.Text = e.DescrizioneStatoRicerca
    FunctionValueLabel.Text = e.Valore.ToString(formatoApprox)
    MessageLabel.Text = e.Messaggio

    ' Success shows Bitmap09 and any other finished state shows Bitmap12. InProgress restores the
    ' neutral image that Reset uses.
    If Not e.StatoRicerca = Enums.StatoSoluzione.InProgress Then
        If e.StatoRicerca = Enums.StatoSoluzione.Success Then
            StatusPicture.Image = My.Resources.Bitmap09
        Else
            StatusPicture.Image = My.Resources.Bitmap12
        End If
    Else
        StatusPicture.Image = My.Resources.Bitmap23
    End If
End Sub

Private Sub StimaCompletata(ByVal sender As Object, ByVal e As TcevEventArgs.StimaCompletataEventArgs) Handles _tcev.StimaCompletata
    ProgressIndicator.Value = 100
    StatusPicture.Image = My.Resources.Bitmap09
End Sub

Private Sub StimaGumbelCompletata(ByVal sender As Object, ByVal e As TcevEventArgs.StimaGumbelCompletataEventArgs) Handles _tcev.StimaGumbelCompletata
    ProgressIndicator.Value = 100
    StatusPicture.Image = My.Resources.Bitmap09
End Sub

Private Sub StimaFallita(ByVal sender As Object, ByVal e As TcevEventArgs.StimaFallitaEventArgs) Handles _tcev.StimaFallita
    ProgressIndicator.Value = 0
    StatusPicture.Image = My.Resources.Bitmap12
End Sub

Private Sub StimaAzzerata(ByVal sender As Object, ByVal e As EventArgs) Handles _tcev.StimaAzzerata

End Sub

Private Sub OpenSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButtonControl.Click
    Dim FormSettings As New Dialogs.Settings
    FormSettings.ShowDialog(Me)
    ' A form shown with ShowDialog is not disposed on close, so it is released here.
    FormSettings.Dispose()
End Sub

#End Region

#Region "Utility"

Private Function TraduciBooleano(ByVal val As Boolean) As String
    ' IIf returns Object, hence the ToString.
    Return IIf(val, "Vero", "Falso").ToString
End Function

#End Region
End Class
End Namespace
