Namespace ZallaVan
    ''' <summary>
    ''' Shown by My.MyApplication while the main window is made.
    ''' </summary>
    Partial Public Class frmSplash
        Inherits DevExpress.XtraEditors.XtraForm

        Public Sub New()
            InitializeComponent()
        End Sub

    End Class
End Namespace
