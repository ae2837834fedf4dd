' Switches the control's input layout between a Gumbel mode and three TCEV modes chosen by radio
' buttons, and sets the initial state when the control loads. Gumbel shows the right panel, while
' the TCEV modes show the left panel and differ only in which inputs are editable or visible.
' Every mode change clears earlier results and tells Calculations which distribution is active.
Imports DormeTo.HydrologicRisk.Tcev.Enums

Namespace UserControls
Partial Public Class TcevUser
    Inherits System.Windows.Forms.UserControl


    Public ReadOnly Property StatTcev() As Tcev
        Get
            Return TcevStatistics
        End Get
    End Property


    Private Sub InitializeForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Call Main.SetHelpNamespace(HelpProvider)
        Application.EnableVisualStyles()
        RefreshStimaStatus()
        ' At load nothing is running, so Run is enabled and Stop is disabled.
        StopToolStripButton.Enabled = False
        RunToolButton.Enabled = True
        Calculations.UpdateInfo(TipoDistribuzione.TCEV)

    End Sub

    Private Sub OnGumbelRadioChecked(sender As Object, e As EventArgs) Handles GumbelRadioButton.CheckedChanged

        ' The cast throws if the handler is wired to a control other than a RadioButton.
        Dim check = DirectCast(sender, RadioButton).Checked

        ' CheckedChanged fires for both the button being unchecked and the one being checked, so
        ' only the newly checked button acts, once per switch.
        If (check = True) Then

            ' Gumbel leaves the ReadOnly flags as the last TCEV mode set them, because the left
            ' panel is hidden.
            RightPanel.Visible = True
            LeftPanel.Visible = False
            MediaTextBox.Visible = False
            LabelMedia.Visible = False
            ClearResultFields()
            Calculations.UpdateInfo(TipoDistribuzione.Gumbel)

        End If

    End Sub

    Private Sub OnTcevRadioChecked(sender As Object, e As EventArgs) Handles Tcev3RadioButton.CheckedChanged, Tcev2RadioButton.CheckedChanged

        Dim check = DirectCast(sender, RadioButton).Checked

        If (check = True) Then

            RightPanel.Visible = False
            LeftPanel.Visible = True
            FirstInputTextBox.ReadOnly = False
            SecondInputTextBox.ReadOnly = False
            ThirdInputTextBox.ReadOnly = False
            ' T1, L2 and T2 are read-only in every TCEV mode.
            T1TextBox.ReadOnly = True
            L2TextBox.ReadOnly = True
            T2TextBox.ReadOnly = True
            ' Only Tcev3RadioButton uses the fourth input and its hint; Tcev2RadioButton hides
            ' both.
            MediaTextBox.Visible = sender Is Tcev3RadioButton
            LabelMedia.Visible = sender Is Tcev3RadioButton
            ClearResultFields()
            Calculations.UpdateInfo(TipoDistribuzione.TCEV)

        End If

    End Sub

    Private Sub OnTcevAltRadioChecked(sender As Object, e As EventArgs) Handles Tcev1RadioButton.CheckedChanged

        Dim check = DirectCast(sender, RadioButton).Checked

        If (check = True) Then

            RightPanel.Visible = False
            LeftPanel.Visible = True
            FirstInputTextBox.ReadOnly = False
            SecondInputTextBox.ReadOnly = False
            ' Tcev1 differs from Tcev2 only by locking the third input.
            ThirdInputTextBox.ReadOnly = True
            T1TextBox.ReadOnly = True
            L2TextBox.ReadOnly = True
            T2TextBox.ReadOnly = True
            MediaTextBox.Visible = False
            LabelMedia.Visible = False
            ClearResultFields()
            ' All three TCEV modes report the same distribution.
            Calculations.UpdateInfo(TipoDistribuzione.TCEV)

        End If

    End Sub

End Class
End Namespace
