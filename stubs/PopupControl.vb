' Stand-in for the outside library PopupControl (class PopupControl.Popup), which no package
' registry serves: a drop-down that hosts one control, shows under another control and raises
' Closed when it closes. The hosted control's Parent is the popup; it fills the popup.
Namespace PopupControl
    Public Class Popup
        Inherits System.Windows.Forms.ToolStripDropDown

        Private ReadOnly _content As System.Windows.Forms.Control

        Public Sub New(ByVal content As System.Windows.Forms.Control)
            _content = content
            Padding = New System.Windows.Forms.Padding(1)
            Size = content.Size + Padding.Size
            Controls.Add(content)
        End Sub

        ''' <summary>Shows the popup just below the given control.</summary>
        Public Overloads Sub Show(ByVal control As System.Windows.Forms.Control)
            Show(control, New System.Drawing.Point(0, control.Height))
        End Sub

        Protected Overrides Sub OnLayout(ByVal e As System.Windows.Forms.LayoutEventArgs)
            MyBase.OnLayout(e)
            _content.SetBounds(Padding.Left, Padding.Top, Width - Padding.Horizontal, Height - Padding.Vertical)
        End Sub
    End Class
End Namespace
