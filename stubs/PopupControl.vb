' Stand-in for the outside library PopupControl (class PopupControl.Popup), which no package
' registry serves: a drop-down that hosts one control, shows under another control and raises
' Closed when it closes. The hosted control's Parent is the popup.
Namespace PopupControl
    Public Class Popup
        Inherits System.Windows.Forms.ToolStripDropDown

        Public Sub New(ByVal content As System.Windows.Forms.Control)
            Padding = System.Windows.Forms.Padding.Empty
            Dim host As New System.Windows.Forms.ToolStripControlHost(content) With {.Margin = System.Windows.Forms.Padding.Empty, .Padding = System.Windows.Forms.Padding.Empty, .AutoSize = False, .Size = content.Size}
            Items.Add(host)
        End Sub

        ''' <summary>Shows the popup just below the given control.</summary>
        Public Overloads Sub Show(ByVal control As System.Windows.Forms.Control)
            Show(control, New System.Drawing.Point(0, control.Height))
        End Sub

        Protected Overrides Sub OnSizeChanged(ByVal e As System.EventArgs)
            MyBase.OnSizeChanged(e)
            If Items.Count > 0 Then Items(0).Size = New System.Drawing.Size(Width - Padding.Horizontal, Height - Padding.Vertical)
        End Sub
    End Class
End Namespace
