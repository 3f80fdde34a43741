' A form showing a CalendarView.
Module Program
    Sub Main()
        Application.EnableVisualStyles()
        Dim form As New Form With {.Text = "CalendarView", .ClientSize = New Size(457, 378)}
        ' Docked to fill, the view takes the whole 457 by 378 client area and resizes with the
        ' form.
        form.Controls.Add(New GARTALIN.Date.CalendarView With {.Dock = DockStyle.Fill})
        Application.Run(form)
    End Sub
End Module
