Namespace My.Resources

    '''<summary>
    '''  The images of the editor's menus and toolbars.
    '''</summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GARTALIN.Office.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property application_xp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("application_xp", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_redo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_redo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_undo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_undo", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_next() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_next", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cut() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cut", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property find() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("find", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property font() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("font", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_copy() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_copy", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_green() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_green", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_paste() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_paste", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printer() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printer", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property table_save() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("table_save", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_center() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_center", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_justify() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_justify", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_left() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_left", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_align_right() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_align_right", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_bold() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_bold", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_indent() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_indent", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_indent_remove() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_indent_remove", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_italic() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_italic", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_list_bullets() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_list_bullets", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_list_numbers() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_list_numbers", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_lowercase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_lowercase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_subscript() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_subscript", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_superscript() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_superscript", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_underline() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_underline", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property text_uppercase() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("text_uppercase", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
