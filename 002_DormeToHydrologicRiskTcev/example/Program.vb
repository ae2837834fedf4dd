Imports DormeTo.HydrologicRisk.Tcev.UserControls

''' <summary>
''' Shows the TcevUser control docked in a window.
''' </summary>
Module Program

    Sub Main()
        Dim window As New Form With {.Text = "TCEV", .ClientSize = New Drawing.Size(1000, 600)}
        window.Controls.Add(New TcevUser With {.Dock = DockStyle.Fill})
        Application.Run(window)
    End Sub

End Module
