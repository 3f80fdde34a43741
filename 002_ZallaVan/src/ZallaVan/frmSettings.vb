Namespace ZallaVan
    ''' <summary>
    ''' The program's main window: My.MyApplication opens it, and the program ends when it closes.
    ''' </summary>
    Partial Public Class frmSettings
        Inherits DevExpress.XtraEditors.XtraForm

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
