Imports System.Drawing.Drawing2D

''' <summary>
''' The calendars' own button: a rounded base in BaseColor/BaseStrokeColor, OnColor while the mouse
''' is over it and PressColor while it is pressed. Its Image is drawn centred at ImageSize (the
''' today and selected-day marker); ShowBase decides whether the base shows when the button is idle.
''' </summary>
Public Class GlassButton
    Inherits Button

    ''' <summary>
    ''' The names the calendars use, in three groups: Yes to MB_Shadow (0), the base shows in
    ''' BaseColor; No to AlphaNoBase (1), it shows only under the mouse; OnThemeEnable to
    ''' TransparentColor (2), it shows in OnColor, as under the mouse.
    ''' </summary>
    Public Enum MB_ShowBase
        Yes = 0
        Always = 0
        Show = 0
        Filled = 0
        Back = 0
        AlphaHalfbase = 0
        MB_Shadow = 0
        No = 1
        No_Show = 1
        Don_t_Show = 1
        Hide = 1
        MB_None = 1
        AlphaNoBase = 1
        OnThemeEnable = 2
        Hot_Only = 2
        TransparentColor = 2
    End Enum

    ''' <summary>
    ''' OnPaint reads _hot and _pressed to pick the colours, and each mouse override sets them and
    ''' then calls Invalidate, so the next paint shows the new state.
    ''' </summary>
    Private _hot, _pressed As Boolean
    Private _showBase As MB_ShowBase = MB_ShowBase.Yes
    Private _imageSize As New Size(24, 24)

    Public Property BaseColor As Color = Color.LightGray
    Public Property BaseStrokeColor As Color = Color.Gray
    Public Property OnColor As Color = Color.FromArgb(255, 214, 78)
    Public Property OnStrokeColor As Color = Color.FromArgb(255, 192, 128)
    Public Property PressColor As Color = Color.FromArgb(255, 128, 0)
    Public Property PressStrokeColor As Color = Color.FromArgb(128, 64, 0)
    Public Property Radius As Integer = 2
    Public Property MenuListPosition As Point

    Public Property ShowBase As MB_ShowBase
        Get
            Return _showBase
        End Get
        Set(value As MB_ShowBase)
            ' Invalidate makes a change to ShowBase, or to ImageSize below, repaint at once rather
            ' than at the next mouse event.
            _showBase = value
            Invalidate()
        End Set
    End Property

    Public Property ImageSize As Size
        Get
            Return _imageSize
        End Get
        Set(value As Size)
            _imageSize = value
            Invalidate()
        End Set
    End Property

    Public Sub New()
        ' OptimizedDoubleBuffer keeps the frequent repaints on hover and press from flickering,
        ' and SupportsTransparentBackColor lets a transparent BackColor reach OnPaintBackground.
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        _hot = True : Invalidate()
        MyBase.OnMouseEnter(e)
    End Sub
    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        ' Leaving also clears the press, so dragging off while the button is held drops the press
        ' colours.
        _hot = False : _pressed = False : Invalidate()
        MyBase.OnMouseLeave(e)
    End Sub
    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        ' Only the left button presses; a right or middle press sets _pressed to False.
        _pressed = e.Button = MouseButtons.Left : Invalidate()
        MyBase.OnMouseDown(e)
    End Sub
    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        _pressed = False : Invalidate()
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Only the background goes through the base class, so the base, image and text below are
        ' all drawn here.
        MyBase.OnPaintBackground(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = SmoothingMode.AntiAlias
        Dim fill, stroke As Color
        ' Pressed wins over hot, and hot over idle. With ShowBase No and the mouse away, no branch
        ' matches and fill keeps the default Color.
        If _pressed Then
            fill = PressColor : stroke = PressStrokeColor
        ElseIf _hot OrElse _showBase = MB_ShowBase.Hot_Only Then
            fill = OnColor : stroke = OnStrokeColor
        ElseIf _showBase = MB_ShowBase.Yes Then
            fill = BaseColor : stroke = BaseStrokeColor
        End If
        ' The unassigned default Color is Empty, so no base is drawn in that case.
        If Not fill.IsEmpty AndAlso Width > 1 AndAlso Height > 1 Then
            ' Width - 1 and Height - 1 keep the right and bottom stroke inside the client area.
            Using path As GraphicsPath = RoundRect(New Rectangle(0, 0, Width - 1, Height - 1), Radius),
                  b As New SolidBrush(fill), p As New Pen(stroke)
                g.FillPath(b, path)
                g.DrawPath(p, path)
            End Using
        End If
        If Image IsNot Nothing AndAlso _imageSize.Width > 0 AndAlso _imageSize.Height > 0 Then
            ' Integer division centres the image. A 40x30 button with ImageSize 20x24 draws it at
            ' (10, 3).
            g.DrawImage(Image, New Rectangle((Width - _imageSize.Width) \ 2, (Height - _imageSize.Height) \ 2, _imageSize.Width, _imageSize.Height))
        End If
        Dim flags As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine
        If RightToLeft = System.Windows.Forms.RightToLeft.Yes Then flags = flags Or TextFormatFlags.RightToLeft
        ' Disabled text uses GrayText whatever ForeColor is.
        TextRenderer.DrawText(g, Text, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText), flags)
    End Sub

    Private Shared Function RoundRect(r As Rectangle, radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath()
        ' d is the corner arc diameter, clamped to the shorter side and kept at least 1. Radius 2
        ' gives 4, and a 3 px tall rectangle with Radius 10 gives 3.
        Dim d As Integer = Math.Max(1, Math.Min(radius * 2, Math.Min(r.Width, r.Height)))
        ' The four quarter arcs run clockwise from the top-left corner, and CloseFigure joins them
        ' with the straight edges.
        path.AddArc(r.X, r.Y, d, d, 180, 90)
        path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
        path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
        path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
        path.CloseFigure()
        Return path
    End Function
End Class
