Imports System.IO
Imports DormeTo.HydrologicRisk.Tcev
Imports DormeTo.HydrologicRisk.Tcev.Dialogs
Imports DormeTo.HydrologicRisk.Tcev.Enums
Imports DormeTo.HydrologicRisk.Tcev.UserControls

''' <summary>
''' The screens as the example builds them: TcevUser docked in a window, driven through its controls.
''' </summary>
Public Class ScreenTests

    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Public Sub New()
        AppSettingsAccess.AppSettings.Reset()
    End Sub

    Private Shared Sub OnScreen(ByVal body As Action(Of TcevUser))
        WinFormsUi.Run(Sub()
                           Using window As New Form With {.ClientSize = New Drawing.Size(750, 470)}
                               Dim screen As New TcevUser With {.Dock = DockStyle.Fill}
                               window.Controls.Add(screen)
                               window.Show()
                               Application.DoEvents()
                               body(screen)
                           End Using
                       End Sub)
    End Sub

    ''' <summary>
    ''' When a form of type T opens on this thread, hands it to answer.
    ''' </summary>
    Private Shared Function WhenOpen(Of T As Form)(ByVal answer As Action(Of T)) As Windows.Forms.Timer
        Return WinFormsUi.WhenReady(Function() Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible),
                                    Sub() answer(Application.OpenForms.OfType(Of T)().First()))
    End Function

    Private Shared Sub Load(ByVal screen As TcevUser, ByVal data As Double())
        screen.StatTcev.Campione.LeggiArray(data)
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub SeriesTabImportsBrowsesEditsSortsExportsAndClears()
        Dim file As String = Path.Combine(folder, "serie.txt")
        IO.File.WriteAllLines(file, {"30", "10,5", "x", "20"})
        Dim exported As String = Path.Combine(folder, "esportata.txt")
        OnScreen(Sub(screen)
                     Dim s As SerieUser = screen.SeriesControl
                     Dim serie As Serie = screen.StatTcev.Campione
                     Using WinFormsUi.AnswerFileDialog(file)
                         s.ImportButton.PerformClick()
                     End Using
                     Assert.Equal(3, s.SeriesListBox.Items.Count)
                     Assert.Equal("3", s.NameTextBox.Text)
                     Assert.Equal("3", s.ToolStripStatusLabel1.Text)
                     Assert.Equal(2, screen.FirstTab.ImageIndex)
                     s.MoveNextButton.PerformClick()
                     Assert.Equal(10.5.ToString(Tcev.FormatZeroPadding(AppSettingsAccess.AppSettings.nbDecDato), Globalization.CultureInfo.InvariantCulture), s.DecimalsTextBox.Text)
                     ' Add a value.
                     s.AddButton.PerformClick()
                     s.DecimalsTextBox.Text = "40"
                     s.CancelButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 40}, serie.ArrayDati)
                     Assert.Equal("4", s.NameTextBox.Text)
                     ' Edit the current value, then start an edit and abandon it.
                     s.OkButton.PerformClick()
                     s.DecimalsTextBox.Text = "50"
                     s.CancelButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 50}, serie.ArrayDati)
                     Assert.Equal(27.625, serie.Media, 10)
                     s.OkButton.PerformClick()
                     s.DecimalsTextBox.Text = "60"
                     s.HelpButton.PerformClick()
                     Assert.Equal({30, 10.5, 20, 50}, serie.ArrayDati)
                     ' Delete the current value after the question.
                     Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.Yes)
                         s.DeleteButton.PerformClick()
                         WinFormsUi.PumpUntil(Function() serie.NumeroDati = 3)
                     End Using
                     s.SortAscButton.PerformClick()
                     Assert.Equal({10.5, 20, 30}, serie.ArrayDati)
                     s.SortDescButton.PerformClick()
                     Assert.Equal({30, 20, 10.5}, serie.ArrayDati)
                     ' The decimals of the minimum.
                     Using WhenOpen(Of Decimali)(Sub(d)
                                                     d.DecimalsUpDown.Value = 5
                                                     d.OkButton.PerformClick()
                                                 End Sub)
                         s.ApplyButton.PerformClick()
                     End Using
                     Assert.Equal(5, AppSettingsAccess.AppSettings.nbDecMin)
                     Assert.Equal(10.5.ToString(Tcev.FormatZeroPadding(5), Globalization.CultureInfo.InvariantCulture), s.ValueTextBox.Text)
                     WinFormsUi.Answered.Clear()
                     Using saving As Windows.Forms.Timer = WinFormsUi.AnswerFileDialog(exported)
                         Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.OK)
                             s.ExportButton.PerformClick()
                         End Using
                     End Using
                     Assert.Equal({Constants.MsgSerieSalvata}, WinFormsUi.Answered)
                     Using WinFormsUi.AnswerMessageBoxes(Function(text) DialogResult.Yes)
                         s.CloseButton.PerformClick()
                         WinFormsUi.PumpUntil(Function() Not serie.DatiPresenti)
                     End Using
                     Assert.Equal(0, s.SeriesListBox.Items.Count)
                     Assert.Equal(3, screen.FirstTab.ImageIndex)
                 End Sub)
        Assert.Equal({"30", "20", "10.5"}, IO.File.ReadAllLines(exported))
    End Sub

End Class
