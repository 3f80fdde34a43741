' Stand-in for DevExpress's XtraEditors (outside code, served by no registry): plain Form and
' UserControl bases, so that the forms that inherit them construct and show.
Namespace DevExpress.XtraEditors
    Public Class XtraForm
        Inherits Form
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class
End Namespace
