Imports System.Drawing.Drawing2D

Namespace Global.GARTALIN.Windows.Forms

    ''' <summary>
    ''' A TableLayoutPanel that draws its border in BorderColor and BorderType when ShowBorder is set.
    ''' </summary>
    Public Class TableLayoutControl
        Inherits TableLayoutPanel

        Private _BorderColor As Color = Color.Black
        Public Property BorderColor() As Color
            Get
                Return _BorderColor
            End Get
            Set(ByVal value As Color)
                _BorderColor = value
                Invalidate()
            End Set
        End Property

        Private _BorderType As DashStyle = DashStyle.Solid
        Public Property BorderType() As DashStyle
            Get
                Return _BorderType
            End Get
            Set(ByVal value As DashStyle)
                _BorderType = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Defaults to False, so no border is drawn until this is set.
        ''' </summary>
        Private _ShowBorder As Boolean
        Public Property ShowBorder() As Boolean
            Get
                Return _ShowBorder
            End Get
            Set(ByVal value As Boolean)
                _ShowBorder = value
                ' Invalidate queues a repaint so the change shows at once rather than waiting for
                ' the next redraw.
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' The base paint runs first so the border is drawn over the panel's background.
            MyBase.OnPaint(e)
            If _ShowBorder Then
                ' A new pen is made on each paint and disposed by Using when the border is drawn.
                Using pen As New Pen(_BorderColor) With {.DashStyle = _BorderType}
                    ' The minus one keeps the right and bottom edges inside the control. A 100 by
                    ' 50 panel gets corners (0,0) and (99,49).
                    e.Graphics.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub

    End Class

End Namespace
