Namespace Global.CALRIVIO.Windows.Forms.Controls
    ''' <summary>
    ''' The maker's text box that DatePicker builds on; DatePicker uses only what a TextBox offers.
    ''' </summary>
    Public Class TextBox
        Inherits System.Windows.Forms.TextBox
    End Class
End Namespace
