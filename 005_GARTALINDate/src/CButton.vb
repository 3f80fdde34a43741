Imports System.Drawing.Drawing2D

Namespace Global.GARTALIN.Windows.Forms

    ''' <summary>
    ''' A button drawn as a shape with rounded corners, filled with ColorFillSolid and outlined in
    ''' BorderColor, its text centred inside TextMargin. Only the members CalendarView's designer sets.
    ''' </summary>
    Public Class CButton
        Inherits Button

        Enum eFillType
            Linear
        End Enum

        Enum eShape
            Rounded
        End Enum

        ''' <summary>
        ''' Setting BorderColor calls Invalidate, so the new outline colour shows on the next paint;
        ''' ColorFillSolid below works the same way.
        ''' </summary>
        Private _BorderColor As Color = Color.DimGray
        Public Property BorderColor() As Color
            Get
                Return _BorderColor
            End Get
            Set(ByVal value As Color)
                _BorderColor = value
                Invalidate()
            End Set
        End Property

        Private _ColorFillSolid As Color = SystemColors.Control
        Public Property ColorFillSolid() As Color
            Get
                Return _ColorFillSolid
            End Get
            Set(ByVal value As Color)
                _ColorFillSolid = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' The cCorners instance is created once and cannot be replaced, so callers change its
        ''' radii in place. OnPaint reads them again on every paint.
        ''' </summary>
        Public ReadOnly Property Corners() As New cCorners
        Public ReadOnly Property FocalPoints() As New cFocalPoints
        Public Property CenterPtTracker() As DesignerRectTracker
        Public Property FocusPtTracker() As DesignerRectTracker
        Public Property ColorFillBlend() As cBlendItems
        Public Property FillType() As eFillType
        Public Property FillTypeLinear() As LinearGradientMode
        Public Property Shape() As eShape
        Public Property ImageSize() As Size
        Public Property SideImage() As Image
        Public Property SideImageSize() As Size
        Public Property TextMargin() As Padding
        Public Property TextShadowShow() As Boolean

        ''' <summary>
        ''' The shape is built as one path that runs clockwise from the upper-left corner through
        ''' arcs starting at 180, 270, 0 and 90 degrees. It is filled first and then outlined, so
        ''' the border sits on top of the fill. The text is drawn last.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            ' Clearing with the parent's BackColor makes the area outside the rounded corners
            ' match what is behind the button. Without a parent, the button's own BackColor is
            ' used.
            g.Clear(If(Parent Is Nothing, BackColor, Parent.BackColor))
            g.SmoothingMode = SmoothingMode.AntiAlias
            ' Width - 1 and Height - 1 keep the right and bottom pen strokes inside the client
            ' area.
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            Using path As New GraphicsPath, fill As New SolidBrush(_ColorFillSolid), pen As New Pen(_BorderColor)
                AddCorner(path, r.X, r.Y, Corners.UpperLeft, 180)
                ' Each arc's bounding box is twice the radius wide. For example, with radius 5 on
                ' a 100 by 30 button, r.Right is 99, so the upper-right box starts at x = 89 and
                ' spans 10 by 10.
                AddCorner(path, r.Right - Corners.UpperRight * 2, r.Y, Corners.UpperRight, 270)
                AddCorner(path, r.Right - Corners.LowerRight * 2, r.Bottom - Corners.LowerRight * 2, Corners.LowerRight, 0)
                AddCorner(path, r.X, r.Bottom - Corners.LowerLeft * 2, Corners.LowerLeft, 90)
                ' GraphicsPath joins consecutive arcs with straight edges, and CloseFigure adds
                ' the last edge back to the first arc.
                path.CloseFigure()
                g.FillPath(fill, path)
                g.DrawPath(pen, path)
            End Using
            ' The text box is the client area shrunk by TextMargin. For example, a margin of 4 on
            ' every side of a 100 by 30 button gives a box of 92 by 22 at (4, 4).
            Dim textRect As New Rectangle(TextMargin.Left, TextMargin.Top, Width - TextMargin.Horizontal, Height - TextMargin.Vertical)
            TextRenderer.DrawText(g, Text, Font, textRect, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub

        ' A corner of radius 0 is a plain point.
        Private Shared Sub AddCorner(ByVal path As GraphicsPath, ByVal x As Integer, ByVal y As Integer, ByVal radius As Short, ByVal startAngle As Single)
            ' A radius of zero or less adds a zero-length line instead of an arc, which leaves a
            ' square corner.
            If radius > 0 Then
                path.AddArc(x, y, radius * 2, radius * 2, startAngle, 90)
            Else
                path.AddLine(x, y, x, y)
            End If
        End Sub

    End Class

    ''' <summary>The radius of each corner; All sets the four at once.</summary>
    Public Class cCorners
        Private _All As Short
        ''' <summary>
        ''' The getter returns the last value given to All. A corner changed on its own afterwards
        ''' is not reflected here.
        ''' </summary>
        Public Property All() As Short
            Get
                Return _All
            End Get
            Set(ByVal value As Short)
                _All = value
                UpperLeft = value : UpperRight = value : LowerLeft = value : LowerRight = value
            End Set
        End Property
        Public Property UpperLeft() As Short
        Public Property UpperRight() As Short
        Public Property LowerLeft() As Short
        Public Property LowerRight() As Short
    End Class

    ''' <summary>The centre and focus points of a path fill, as fractions of the button's size.</summary>
    Public Class cFocalPoints
        Public Property CenterPtX() As Single
        Public Property CenterPtY() As Single
        Public Property FocusPtX() As Single
        Public Property FocusPtY() As Single
    End Class

    ''' <summary>A designer handle: the rectangle it is drawn in and whether it is being dragged.</summary>
    Public Class DesignerRectTracker
        Public Property IsActive() As Boolean
        Public Property TrackerRectangle() As RectangleF
    End Class

    ''' <summary>The colours of a blend and their positions (0 to 1).</summary>
    Public Class cBlendItems
        Public Property iColor() As Color()
        Public Property iPoint() As Single()
    End Class

End Namespace
