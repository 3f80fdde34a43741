''' <summary>
''' A form with a DatePicker: its button opens the month popup, a day clicked there goes into the box.
''' </summary>
Public Class ExampleForm
    Inherits Form

    Public Sub New()
        Text = "DatePicker"
        ClientSize = New Size(300, 280)
        Controls.Add(New CALRIVIO.Date.DatePicker With {.Location = New Point(20, 20), .Width = 212})
    End Sub

    <STAThread>
    Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

End Class
