Namespace Global.GARTALIN.Windows.Forms.Controls

    ''' <summary>
    ''' A RichTextBox that also gives the caret's place in client coordinates.
    ''' </summary>
    Public Class ExtendedRichTextBox
        Inherits System.Windows.Forms.RichTextBox

        ''' <summary>
        ''' The caret's point in the box; setting a point moves the caret to the character there.
        ''' Nothing leaves the caret where it is.
        ''' </summary>
        Public Property CaretPosition As System.Drawing.Point?
            Get
                Return GetPositionFromCharIndex(SelectionStart)
            End Get
            Set(value As System.Drawing.Point?)
                If value.HasValue Then SelectionStart = GetCharIndexFromPosition(value.Value)
            End Set
        End Property

    End Class

End Namespace
