' Manages the enabled and read-only state of the series editing control and its status label for
' the current Serie. SetSerie stores the series and disables every toolbar button plus Confirm and
' Cancel. SetEditMode switches between editing the current value and browsing. Resizing keeps the
' right panel at least half the container width and refreshes the status label from the series
' count.
Imports DormeTo.HydrologicRisk.Tcev.UserControls
Namespace UserControls
Partial Public Class SerieUser
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Declared WithEvents so Handles clauses can bind to the assigned series. It stays Nothing
    ''' until SetSerie runs, which UpdateStatusLabel checks for.
    ''' </summary>
    Private WithEvents SerieData As Serie

    Public Sub SetSerie(ByVal s As Serie)
        ' The buttons are disabled after the series is stored, so nothing can act on it until
        ' other code re-enables them.
        SerieData = s
        SetButtonsEnabled(False)
        Me.ConfirmButton.Enabled = False
        Me.CancelButton.Enabled = False
    End Sub
    Private Sub HandleSplitResize(sender As Object, e As EventArgs) Handles SplitContainer1.Resize
        Main.SetHelpNamespace(HelpProvider1)
        Dim d As Drawing.Size = SplitContainer1.Size
        ' CInt rounds half to even, so a width of 801 gives 400.5, which becomes a minimum of 400.
        SplitContainer1.Panel2MinSize = CInt(d.Width / 2)
        UpdateStatusLabel()
    End Sub
    ''' <summary>
    ''' Confirm and Cancel are not in this set. SetEditMode drives them, and it also overrides Edit,
    ''' sort and decimal buttons.
    ''' </summary>
    Private Sub SetButtonsEnabled(ByVal b As Boolean)
        Me.AddButton.Enabled = b
        Me.DeleteButton.Enabled = b
        Me.ExportButton.Enabled = b
        Me.RefreshButton.Enabled = b
        Me.CloseButton.Enabled = b
        Me.DecDatoButton.Enabled = b
        Me.DecMinButton.Enabled = b
        Me.DecMaxButton.Enabled = b
        Me.DecMediaButton.Enabled = b
        Me.DecDevStdButton.Enabled = b
        Me.DecCoeffVarButton.Enabled = b
        Me.DecAsimmetriaButton.Enabled = b
        Me.SortAscButton.Enabled = b
        Me.SortDescButton.Enabled = b
        Me.EditButton.Enabled = b
    End Sub
    ''' <summary>
    ''' Editing turns on only the current-value box, Confirm and Cancel. Navigation, list, sort, decimal
    ''' and Edit controls take the opposite state. Add, Delete, Export, Refresh and Close are left as they
    ''' are.
    ''' </summary>
    Private Sub SetEditMode(ByVal b As Boolean)
        Me.CurrTextBox.ReadOnly = Not b
        Me.EditButton.Enabled = Not b
        Me.ConfirmButton.Enabled = b
        Me.CancelButton.Enabled = b
        Me.DataNavigator.Enabled = Not b
        Me.SeriesListBox.Enabled = Not b
        Me.SortAscButton.Enabled = Not b
        Me.SortDescButton.Enabled = Not b
        Me.DecDatoButton.Enabled = Not b
        Me.DecMinButton.Enabled = Not b
        Me.DecMaxButton.Enabled = Not b
        Me.DecMediaButton.Enabled = Not b
        Me.DecDevStdButton.Enabled = Not b
        Me.DecCoeffVarButton.Enabled = Not b
        Me.DecAsimmetriaButton.Enabled = Not b
    End Sub
    Private Sub UpdateStatusLabel()
        Dim d As Serie = SerieData
        ' With no series assigned, the label keeps whatever text and image it already had.
        If d IsNot Nothing Then
            ' A count of zero takes the Else branch, which shows a fixed message with no number.
            If SerieData.NumeroDati <> 0 Then
                Me.ToolStripStatusLabel1.Text = StringTable.rb(5110) & SerieData.NumeroDati.ToString
                Me.ToolStripStatusLabel1.Image = My.Resources.Bitmap20
            Else
                Me.ToolStripStatusLabel1.Text = StringTable.rb(5083)
                Me.ToolStripStatusLabel1.Image = My.Resources.Bitmap21
            End If
        End If
    End Sub
End Class
End Namespace
