''' <summary>
''' A form with an AdvancedRTFEditor filling it.
''' </summary>
Public Class ExampleForm
    Inherits Form

    Public Sub New()
        Text = "AdvancedRTFEditor"
        ClientSize = New Size(800, 500)
        Controls.Add(New GARTALIN.Office.AdvancedRTFEditor With {.Dock = DockStyle.Fill})
    End Sub

    <STAThread>
    Public Shared Sub Main()
        Application.Run(New ExampleForm)
    End Sub

End Class
