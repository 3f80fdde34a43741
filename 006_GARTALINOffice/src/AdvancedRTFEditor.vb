Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Text.RegularExpressions


Partial Public Class AdvancedRTFEditor
    Inherits System.Windows.Forms.UserControl

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        For Each family In FontFamily.Families
            cbFonts.Items.Add(family.Name)
        Next
        ' Mono gives a ToolStripTextBox the width of its empty text, and leaves the last buttons of the
        ' first bar in an overflow that it never shows: keep the find box wide and lay the bar out again.
        txtFind.Control.MinimumSize = New Size(100, 0)
        ToolStrip1.PerformLayout()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base control is still disposed if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Set before InitializeComponent runs, so this keeps the font from before any designer
    ''' settings.
    ''' </summary>
    Dim GivenFont As Font = Me.Font

    Dim _ShowMenu As Boolean = False

    Dim _ShowStandardToolbar As Boolean = False

    Dim _ShowFormatToolbar As Boolean = False

    Dim _ShowFindToolbar As Boolean = False

    Dim start As Integer = 0
    Dim indexOfSearchText As Integer = 0

    ''' <summary>
    ''' The file last opened or saved; Save writes to it.
    ''' </summary>
    Dim filePath As String = ""

    ''' <summary>
    ''' How much of the text the pages printed so far hold.
    ''' </summary>
    Dim printedChars As Integer = 0

    Const RtfFilter As String = "Rich Text Files (*.rtf)|*.rtf"

#Region "File"

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click, NewToolStripMenuItem.Click
        rtbText.Clear()
        filePath = ""
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click, OpenToolStripMenuItem.Click
        Using dialog As New OpenFileDialog With {.Filter = RtfFilter}
            If dialog.ShowDialog() = DialogResult.OK Then
                rtbText.LoadFile(dialog.FileName, RichTextBoxStreamType.RichText)
                filePath = dialog.FileName
            End If
        End Using
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click, SaveToolStripMenuItem.Click
        If filePath = "" Then
            SaveAsToolStripMenuItem_Click(sender, e)
        Else
            rtbText.SaveFile(filePath, RichTextBoxStreamType.RichText)
        End If
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        Using dialog As New SaveFileDialog With {.Filter = RtfFilter, .DefaultExt = "rtf"}
            If dialog.ShowDialog() = DialogResult.OK Then
                filePath = dialog.FileName
                rtbText.SaveFile(filePath, RichTextBoxStreamType.RichText)
            End If
        End Using
    End Sub

    Private Sub PageSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PageSetupToolStripMenuItem.Click
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub PrintPreviewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        If PrintDialog1.ShowDialog() = DialogResult.OK Then PrintDocument1.Print()
    End Sub

    Private Sub PrintDocument1_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        printedChars = 0
    End Sub

    ''' <summary>
    ''' Each page takes the editor's text, in its font, from where the last page stopped.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim rest = rtbText.Text.Substring(printedChars)
        Dim fitted, lines As Integer
        e.Graphics.MeasureString(rest, rtbText.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, fitted, lines)
        e.Graphics.DrawString(rest, rtbText.Font, Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        printedChars += fitted
        e.HasMorePages = fitted > 0 AndAlso printedChars < rtbText.TextLength
    End Sub

#End Region

#Region "Edit"

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click, UndoToolStripMenuItem.Click
        rtbText.Undo()
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click, RedoToolStripMenuItem.Click
        rtbText.Redo()
    End Sub

    Private Sub btnCut_Click(sender As Object, e As EventArgs) Handles btnCut.Click, CutToolStripMenuItem.Click
        rtbText.Cut()
    End Sub

    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click, CopyToolStripMenuItem.Click
        rtbText.Copy()
    End Sub

    Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click, PasteToolStripMenuItem.Click
        rtbText.Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllToolStripMenuItem.Click
        rtbText.SelectAll()
    End Sub

#End Region

#Region "Character"

    ''' <summary>
    ''' The selection's font, or the box's own where the selection mixes fonts.
    ''' </summary>
    Private Function SelectedFont() As Font
        Return If(rtbText.SelectionFont, rtbText.Font)
    End Function

    Private Sub ToggleStyle(style As FontStyle)
        rtbText.SelectionFont = New Font(SelectedFont(), SelectedFont().Style Xor style)
    End Sub

    Private Sub cbFonts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFonts.SelectedIndexChanged
        rtbText.SelectionFont = New Font(cbFonts.Text, SelectedFont().Size, SelectedFont().Style)
    End Sub

    Private Sub cbbSize_TextChanged(sender As Object, e As EventArgs) Handles cbbSize.TextChanged
        Dim size As Single
        If Single.TryParse(cbbSize.Text, size) AndAlso size > 0 Then
            rtbText.SelectionFont = New Font(SelectedFont().FontFamily, size, SelectedFont().Style)
        End If
    End Sub

    Private Sub FontToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FontToolStripMenuItem.Click, FontToolStripMenuItem1.Click
        Using dialog As New FontDialog With {.Font = SelectedFont(), .ShowColor = True, .Color = rtbText.SelectionColor}
            If dialog.ShowDialog() = DialogResult.OK Then
                rtbText.SelectionFont = dialog.Font
                rtbText.SelectionColor = dialog.Color
            End If
        End Using
    End Sub

    Private Sub DefaultFontToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefaultFontToolStripMenuItem.Click
        rtbText.SelectionFont = GivenFont
    End Sub

    Private Sub btnBold_Click(sender As Object, e As EventArgs) Handles btnBold.Click
        ToggleStyle(FontStyle.Bold)
    End Sub

    Private Sub btnItalic_Click(sender As Object, e As EventArgs) Handles btnItalic.Click
        ToggleStyle(FontStyle.Italic)
    End Sub

    Private Sub btnUnderLine_Click(sender As Object, e As EventArgs) Handles btnUnderLine.Click
        ToggleStyle(FontStyle.Underline)
    End Sub

    Private Sub btnSuperscript_Click(sender As Object, e As EventArgs) Handles btnSuperscript.Click, SuperscriptToolStripMenuItem.Click
        rtbText.SelectionCharOffset = If(rtbText.SelectionCharOffset > 0, 0, SelectedFont().Height \ 3)
    End Sub

    Private Sub btnSubscript_Click(sender As Object, e As EventArgs) Handles btnSubscript.Click, SubscriptToolStripMenuItem.Click
        rtbText.SelectionCharOffset = If(rtbText.SelectionCharOffset < 0, 0, -(SelectedFont().Height \ 3))
    End Sub

    Private Sub btnClearFormat_Click(sender As Object, e As EventArgs) Handles btnClearFormat.Click
        rtbText.SelectionFont = rtbText.Font
        rtbText.SelectionColor = rtbText.ForeColor
        rtbText.SelectionBackColor = rtbText.BackColor
        rtbText.SelectionCharOffset = 0
    End Sub

    Private Sub btnFontColor_Click(sender As Object, e As EventArgs) Handles btnFontColor.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then rtbText.SelectionColor = ColorDialog1.Color
    End Sub

    Private Sub btnHighLight_Click(sender As Object, e As EventArgs) Handles btnHighLight.Click
        If ColorDialog1.ShowDialog() = DialogResult.OK Then rtbText.SelectionBackColor = ColorDialog1.Color
    End Sub

    Private Sub UppercaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UppercaseToolStripMenuItem.Click
        ReplaceSelection(rtbText.SelectedText.ToUpper())
    End Sub

    Private Sub LowercaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LowercaseToolStripMenuItem.Click
        ReplaceSelection(rtbText.SelectedText.ToLower())
    End Sub

    ''' <summary>
    ''' Writes text over the selection and leaves it selected.
    ''' </summary>
    Private Sub ReplaceSelection(text As String)
        Dim selectionStart = rtbText.SelectionStart
        rtbText.SelectedText = text
        rtbText.Select(selectionStart, text.Length)
    End Sub

#End Region

#Region "Paragraph"

    Private Sub btnLeft_Click(sender As Object, e As EventArgs) Handles btnLeft.Click, AlignLeftToolStripMenuItem.Click, LeftToolStripMenuItem.Click
        rtbText.SelectionAlignment = HorizontalAlignment.Left
    End Sub

    Private Sub btnCenter_Click(sender As Object, e As EventArgs) Handles btnCenter.Click, AlignCenterToolStripMenuItem.Click, CenterToolStripMenuItem.Click
        rtbText.SelectionAlignment = HorizontalAlignment.Center
    End Sub

    Private Sub btnRight_Click(sender As Object, e As EventArgs) Handles btnRight.Click, AlignRightToolStripMenuItem.Click, RightToolStripMenuItem.Click
        rtbText.SelectionAlignment = HorizontalAlignment.Right
    End Sub

    ''' <summary>
    ''' HorizontalAlignment has no justify: the whole document is written again with RTF's \qj on the
    ''' selected paragraphs (Mono loses the line breaks of a SelectedRtf that holds them).
    ''' </summary>
    Private Sub btnJustify_Click(sender As Object, e As EventArgs) Handles btnJustify.Click, JustifyToolStripMenuItem.Click, JustifyToolStripMenuItem1.Click
        Dim starts = SelectedParagraphStarts(), start = rtbText.SelectionStart, length = rtbText.SelectedText.Length
        Dim first = rtbText.Text.Take(starts.Last()).Count(Function(c) c = ControlChars.Lf)
        Dim after = first + starts.Count, paragraph = -1, alignment = "\ql"
        ' Each \par ends a paragraph: the selected ones end justified, the one after them as it was.
        Dim rtf = Regex.Replace(rtbText.Rtf, "\\(pard|q[lcrj]|par)(?![a-z])",
            Function(m)
                If m.Value = "\par" Then paragraph += 1 Else alignment = If(m.Value = "\pard", "\ql", m.Value)
                If m.Value <> "\par" OrElse paragraph < first OrElse paragraph > after Then Return m.Value
                Return If(paragraph = after, alignment, "\qj") & m.Value
            End Function)
        ' Mono reads the last paragraph's mark as one more line.
        rtbText.Rtf = Regex.Replace(rtf, "\\par\s*}\s*$", "}")
        rtbText.Select(start, length)
    End Sub

    Private Sub btnIndent_Click(sender As Object, e As EventArgs) Handles btnIndent.Click, IndentToolStripMenuItem.Click
        rtbText.SelectionIndent += 20
    End Sub

    Private Sub btnOutdent_Click(sender As Object, e As EventArgs) Handles btnOutdent.Click, OutdentToolStripMenuItem.Click
        rtbText.SelectionIndent = Math.Max(0, rtbText.SelectionIndent - 20)
    End Sub

    Private Sub btnBullet_Click(sender As Object, e As EventArgs) Handles btnBullet.Click, BulletListToolStripMenuItem.Click
        rtbText.SelectionBullet = Not rtbText.SelectionBullet
    End Sub

    ''' <summary>
    ''' RichTextBox has no numbered list: each selected paragraph gets its number written before it.
    ''' </summary>
    Private Sub btnNumbering_Click(sender As Object, e As EventArgs) Handles btnNumbering.Click, NumberListToolStripMenuItem.Click
        Dim starts = SelectedParagraphStarts()
        For i = 0 To starts.Count - 1
            rtbText.Select(starts(i), 0)
            rtbText.SelectedText = (starts.Count - i) & ". "
        Next
    End Sub

    ''' <summary>
    ''' Where each paragraph that the selection holds characters of (or the caret is in) begins, the last first.
    ''' </summary>
    Private Function SelectedParagraphStarts() As List(Of Integer)
        Dim starts As New List(Of Integer)
        Dim p = rtbText.SelectionStart + Math.Max(rtbText.SelectedText.Length - 1, 0)
        Do
            p = If(p > 0, rtbText.Text.LastIndexOf(ControlChars.Lf, p - 1) + 1, 0)
            starts.Add(p)
            p -= 1
        Loop While p > 0 AndAlso p >= rtbText.SelectionStart
        Return starts
    End Function

#End Region

#Region "Insert"

    ''' <summary>
    ''' The image goes in at the caret through the clipboard.
    ''' </summary>
    Private Sub btnInsertImage_Click(sender As Object, e As EventArgs) Handles btnInsertImage.Click, InsertImageToolStripMenuItem.Click, ImageToolStripMenuItem.Click
        Using dialog As New OpenFileDialog With {.Filter = "Images|*.png;*.jpg;*.jpeg;*.gif;*.bmp"}
            If dialog.ShowDialog() = DialogResult.OK Then
                Using picture = Image.FromFile(dialog.FileName)
                    ' Mono's clipboard keeps the very image it is given, past this Using: it gets a copy.
                    Clipboard.SetImage(New Bitmap(picture))
                    rtbText.Paste(DataFormats.GetFormat(DataFormats.Bitmap))
                End Using
            End If
        End Using
    End Sub

    Private Sub btnTable_Click(sender As Object, e As EventArgs) Handles btnTable.Click, InsertTableToolStripMenuItem.Click, TableToolStripMenuItem1.Click
        Dim rows = CInt(Val(InputBox("Rows:", "Insert Table", "2")))
        If rows <= 0 Then Return
        Dim columns = CInt(Val(InputBox("Columns:", "Insert Table", "2")))
        If rows > 0 AndAlso columns > 0 Then InsertTable(rows, columns)
    End Sub

    ''' <summary>
    ''' Puts an empty table of rows by columns at the caret, as RTF rows of 1-inch cells.
    ''' </summary>
    Private Sub InsertTable(rows As Integer, columns As Integer)
        Dim cells = String.Concat(Enumerable.Range(1, columns).Select(Function(c) "\cellx" & c * 1440))
        Dim row = "\trowd" & cells & String.Concat(Enumerable.Repeat("\pard\intbl\cell", columns)) & "\row"
        rtbText.SelectedRtf = "{\rtf1 " & String.Concat(Enumerable.Repeat(row, rows)) & "\pard}"
    End Sub

    ''' <summary>
    ''' Auto Text: the current date or time, in the format that the item shows.
    ''' </summary>
    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click, ToolStripMenuItem19.Click, ToolStripMenuItem21.Click, ToolStripMenuItem20.Click, July162015ToolStripMenuItem.Click, WednesdayJuly162015ToolStripMenuItem.Click, HmsToolStripMenuItem.Click, HmToolStripMenuItem.Click, HHMMToolStripMenuItem.Click, HHMMSSToolStripMenuItem.Click
        Dim formats As New Dictionary(Of Object, String) From {
            {ToolStripMenuItem18, "M/d/yyyy"}, {ToolStripMenuItem19, "MM/dd/yyyy"}, {ToolStripMenuItem21, "yyyy/M/d"}, {ToolStripMenuItem20, "yyyy/MM/dd"},
            {July162015ToolStripMenuItem, "MMMM d, yyyy"}, {WednesdayJuly162015ToolStripMenuItem, "dddd, MMMM d, yyyy"},
            {HmsToolStripMenuItem, "h:mm:ss t"}, {HmToolStripMenuItem, "h:mm t"}, {HHMMToolStripMenuItem, "HH:mm"}, {HHMMSSToolStripMenuItem, "HH:mm:ss"}}
        Dim text = Now.ToString(formats(sender), Globalization.CultureInfo.InvariantCulture)
        ' The items show the a.m./p.m. mark as "a"/"p".
        rtbText.SelectedText = If(formats(sender).EndsWith("t"), text.ToLower(), text)
    End Sub

#End Region

#Region "Find"

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        start = 0
        ToolStripButton4_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Selects the next match after the last one; past the last match the search starts over.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If txtFind.Text = "" Then Return
        indexOfSearchText = If(start < rtbText.TextLength, rtbText.Find(txtFind.Text, start, RichTextBoxFinds.None), -1)
        If indexOfSearchText >= 0 Then
            rtbText.Select(indexOfSearchText, txtFind.Text.Length)
            start = indexOfSearchText + txtFind.Text.Length
        Else
            start = 0
        End If
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        txtFind.Text = ""
        start = 0
        indexOfSearchText = 0
    End Sub

#End Region

End Class
