' Shows, for nine fixed return periods, the results held by the Tcev object passed to the
' constructor. On load it adds result columns according to which estimates the Tcev reports as
' done, then fills one row per return period. Both steps test the same three conditions in the
' same order, so the headers stay over the matching cells; changing one without the other
' misaligns them.
Namespace Dialogs
''' <summary>
''' Classe che permette la visualizzazione delle risultati relativi alla verifica di massima curva di crescita
''' </summary>
''' <remarks></remarks>
Public Class TabellaRisultati

#Region "Attributi"

    Dim Tcev As Tcev
#End Region

    ''' <summary>
    ''' Each value becomes one row, numbered from 1; e.g. index 0 gives row "1" with return period
    ''' 2.
    ''' </summary>
    Private Tr() As Integer = {2, 5, 10, 20, 50, 100, 200, 500, 1000}

    ''' <summary>
    ''' Load reads the stored Tcev, so it must be set here before the form is shown.
    ''' </summary>
    Sub New(ByVal newTcev As Tcev)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent(). 

        Tcev = newTcev
    End Sub


    Private Sub TabellaRisultati_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '----------------------------------------------------------------
        'IMPLEMENTA L'HELP CONTESTUALE
        Main.SetHelpNamespace(HelpProvider)
        '----------------------------------------------------------------

        DescriptionLabel.Text = Tcev.DescrizioneStimaEseguita


        ' The cases are exclusive and checked in order: both flags true gives a rb(1528) column
        ' then a rb(1535) column; only the growth-curve flag gives rb(1535); otherwise the Gumbel
        ' flag gives rb(1528). If none hold, rows show only index and return period.
        If (Tcev.ParametriCurvaCrescitaStimati And Tcev.ParametriStimati) = True Then
            If ResultsListView.Columns(StringTable.rb(1528)) Is Nothing Then
                ResultsListView.Columns.Add((StringTable.rb(1528)), 100, HorizontalAlignment.Center)
            End If
            If ResultsListView.Columns(StringTable.rb(1535)) Is Nothing Then
                ResultsListView.Columns.Add((StringTable.rb(1535)), 100, HorizontalAlignment.Center)
            End If
        ElseIf (Tcev.ParametriCurvaCrescitaStimati And Tcev.ParametriStimati = False) Then
            If ResultsListView.Columns(StringTable.rb(1535)) Is Nothing Then
                ResultsListView.Columns.Add((StringTable.rb(1535)), 100, HorizontalAlignment.Center)
            End If
        ElseIf Tcev.ParametriStimatiGumbel Then
            If ResultsListView.Columns(StringTable.rb(1528)) Is Nothing Then
                ResultsListView.Columns.Add((StringTable.rb(1528)), 100, HorizontalAlignment.Center)
            End If
        End If
        InserisciDatiListView()
    End Sub

    Private Sub InserisciDatiListView()
        For i As Integer = 0 To Tr.Length - 1
            Dim tempoRitorno As Double = Tr(i)
            Dim item As ListViewItem
            item = New ListViewItem((i + 1).ToString)
            Dim subitem As ListViewItem.ListViewSubItem
            subitem = New ListViewItem.ListViewSubItem(item, tempoRitorno.ToString(StringTable.rb(1555)))
            item.SubItems.Add(subitem)
            item.ImageIndex = 1

            ' The cell order here must match the column order added in Load: Frattile under
            ' rb(1528), FattoreCrescita under rb(1535).
            If (Tcev.ParametriCurvaCrescitaStimati And Tcev.ParametriStimati) = True Then
                Dim x As Double = Tcev.Frattile(tempoRitorno)
                Dim kt As Double = Tcev.FattoreCrescita(tempoRitorno)
                ' The number of decimals comes from application settings, nbDecX for values and
                ' nbDecKT for factors.
                subitem = New ListViewItem.ListViewSubItem(item, x.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecX)))
                item.SubItems.Add(subitem)
                subitem = New ListViewItem.ListViewSubItem(item, kt.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecKT)))
                item.SubItems.Add(subitem)
            ElseIf (Tcev.ParametriCurvaCrescitaStimati And Tcev.ParametriStimati = False) Then
                Dim kt As Double = Tcev.FattoreCrescita(tempoRitorno)
                subitem = New ListViewItem.ListViewSubItem(item, kt.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecKT)))
                item.SubItems.Add(subitem)
            ElseIf Tcev.ParametriStimatiGumbel Then
                ' In the Gumbel case the value fills the same rb(1528) column as Frattile does in
                ' the first case.
                Dim x As Double = Tcev.FrattileGumbel(tempoRitorno)
                subitem = New ListViewItem.ListViewSubItem(item, x.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecX)))
                item.SubItems.Add(subitem)
            End If
            ResultsListView.Items.Add(item)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        ' The caller of ShowDialog receives OK as the result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
End Namespace
