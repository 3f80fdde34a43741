Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Reflection
Imports GARTALIN.Office
Imports Xunit

Public Class RTFEditorTests
    Private Shared ReadOnly Field As Func(Of String, FieldInfo) =
        Function(name) GetType(AdvancedRTFEditor).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)

    ' Save writes rich text to the file last opened or saved (no dialog then); New empties the
    ' editor and forgets that file.
    <Fact>
    Public Sub SaveWritesRichTextToItsFileAndNewStartsAfresh()
        Dim path = IO.Path.GetTempFileName()
        Using editor As New AdvancedRTFEditor(), loaded As New RichTextBox()
            editor.rtbText.Text = "bold word"
            editor.rtbText.Select(0, 4)
            editor.btnBold.PerformClick()
            Field("filePath").SetValue(editor, path)
            editor.SaveToolStripMenuItem.PerformClick()
            loaded.LoadFile(path, RichTextBoxStreamType.RichText)
            loaded.Select(0, 4)
            Assert.Equal("bold word", loaded.Text.TrimEnd())
            Assert.True(loaded.SelectionFont.Bold)
            editor.btnNew.PerformClick()
            Assert.Equal("", editor.rtbText.Text)
            Assert.Equal("", Field("filePath").GetValue(editor))
        End Using
        IO.File.Delete(path)
    End Sub

    ' The printed pages carry the editor's whole text, page after page, and then stop.
    <Fact>
    Public Sub PrintPagesCarryTheWholeText()
        Using editor As New AdvancedRTFEditor(), page As New Bitmap(850, 1100), g = Graphics.FromImage(page)
            editor.rtbText.Text = String.Join(vbLf, Enumerable.Repeat("a line of the editor's text", 200))
            Dim raise = Sub(name As String, e As EventArgs) GetType(PrintDocument).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(editor.PrintDocument1, {e})
            raise("OnBeginPrint", New PrintEventArgs())
            Dim pages = 0, args As PrintPageEventArgs
            Do
                args = New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                raise("OnPrintPage", args)
                pages += 1
            Loop While args.HasMorePages AndAlso pages < 100
            Assert.InRange(pages, 2, 99)
            Assert.Equal(editor.rtbText.TextLength, Field("printedChars").GetValue(editor))
        End Using
    End Sub

    ' Typed text is held by the editor's box; Undo, Redo, Select All, Cut and Paste act on it.
    <Fact>
    Public Sub EditCommandsActOnTheTypedText()
        Using editor As New AdvancedRTFEditor()
            editor.rtbText.SelectedText = "typed text"
            editor.btnUndo.PerformClick()
            Assert.Equal("", editor.rtbText.Text)
            editor.RedoToolStripMenuItem.PerformClick()
            Assert.Equal("typed text", editor.rtbText.Text)
            editor.SelectAllToolStripMenuItem.PerformClick()
            Assert.Equal(10, editor.rtbText.SelectionLength)
            editor.btnCut.PerformClick()
            Assert.Equal("", editor.rtbText.Text)
            editor.PasteToolStripMenuItem.PerformClick()
            Assert.Equal("typed text", editor.rtbText.Text.TrimEnd())
            ' Insert Image leaves a picture on the clipboard that a later Paste can still take; a
            ' timer on the same thread picks the file in the open dialog, as a user does: its folder,
            ' then its name (Mono's dialog may start in a folder that no longer is). The folder holds
            ' no file that the dialog would make a thumbnail of (its thread outlives the dialog).
            Dim folder = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())).FullName
            Dim picture = IO.Path.Combine(folder, "picture.tmp")
            Using b As New Bitmap(8, 8)
                b.Save(picture, Imaging.ImageFormat.Png)
            End Using
            Dim answer As New Timer With {.Interval = 100}
            AddHandler answer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                        answer.Stop()
                        Dim name = box.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "")
                        For Each part In {IO.Path.GetDirectoryName(picture), IO.Path.GetFileName(picture)}
                            name.Text = part
                            box.Controls.OfType(Of Button).First(Function(c) c.Text = "Open").PerformClick()
                        Next
                    Next
                End Sub
            answer.Start()
            editor.InsertImageToolStripMenuItem.PerformClick()
            editor.PasteToolStripMenuItem.PerformClick()
            Assert.True(Clipboard.ContainsImage())
            Assert.Equal("typed text", editor.rtbText.Text.TrimEnd())
            IO.Directory.Delete(folder, True)
        End Using
    End Sub

    ' Bold toggles on the selection, the font and size boxes keep its style, Uppercase keeps it selected.
    <Fact>
    Public Sub CharacterCommandsChangeTheSelection()
        Using editor As New AdvancedRTFEditor()
            editor.rtbText.Text = "hello world"
            editor.rtbText.Select(0, 5)
            editor.btnBold.PerformClick()
            editor.cbFonts.SelectedIndex = editor.cbFonts.Items.Count - 1
            editor.cbbSize.Text = "14"
            Assert.Equal(editor.cbFonts.Text, editor.rtbText.SelectionFont.Name)
            Assert.Equal(14, editor.rtbText.SelectionFont.Size)
            Assert.True(editor.rtbText.SelectionFont.Bold)
            editor.btnBold.PerformClick()
            Assert.False(editor.rtbText.SelectionFont.Bold)
            editor.UppercaseToolStripMenuItem.PerformClick()
            Assert.Equal("HELLO world", editor.rtbText.Text)
            Assert.Equal(5, editor.rtbText.SelectionLength)
        End Using
    End Sub

    ' Alignment and numbering act on every paragraph the selection holds characters of, and on no other
    ' (Mono counts each line break of a selection twice); Justify keeps the text, its breaks and its bold.
    <Fact>
    Public Sub ParagraphCommandsActOnTheSelectedParagraphs()
        Using editor As New AdvancedRTFEditor()
            editor.rtbText.Text = "first" & vbLf & "second" & vbLf & "third"
            editor.rtbText.Select(8, 7)
            editor.CenterToolStripMenuItem.PerformClick()
            Assert.Equal(HorizontalAlignment.Center, editor.rtbText.SelectionAlignment)
            editor.btnNumbering.PerformClick()
            Assert.Equal({"first", "1. second", "2. third"}, editor.rtbText.Lines)
            editor.rtbText.Select(editor.rtbText.TextLength, 0)
            editor.btnJustify.PerformClick()
            Assert.Equal("first" & vbLf & "1. second" & vbLf & "2. third", editor.rtbText.Text)
            Dim paragraphs = String.Join(vbLf, "First para", "Second para", "Third para")
            Dim reset = Sub(start As Integer, length As Integer)
                            editor.rtbText.Text = paragraphs
                            editor.rtbText.Select(11, 6)
                            editor.rtbText.SelectionFont = New Font(editor.rtbText.Font, FontStyle.Bold)
                            editor.rtbText.Select(start, length)
                        End Sub
            ' "First para" with its line end, as Shift+Down selects it; then Select All.
            reset(0, 11)
            editor.btnNumbering.PerformClick()
            Assert.Equal({"1. First para", "Second para", "Third para"}, editor.rtbText.Lines)
            reset(0, 0)
            editor.SelectAllToolStripMenuItem.PerformClick()
            editor.NumberListToolStripMenuItem.PerformClick()
            Assert.Equal({"1. First para", "2. Second para", "3. Third para"}, editor.rtbText.Lines)
            ' Justify on that line, with the caret in the middle paragraph, and on all.
            For Each selection In {(0, 11), (14, 0), (0, 33)}
                reset(selection.Item1, selection.Item2)
                editor.JustifyToolStripMenuItem.PerformClick()
                Assert.Equal(paragraphs, editor.rtbText.Text)
                editor.rtbText.Select(12, 4)
                Assert.True(editor.rtbText.SelectionFont.Bold)
            Next
        End Using
    End Sub

    ' Auto Text writes the current date in the format that its item shows.
    <Fact>
    Public Sub AutoTextWritesTheDateInTheItemsFormat()
        Using editor As New AdvancedRTFEditor()
            editor.ToolStripMenuItem19.PerformClick()
            Assert.Equal(Now.ToString("MM/dd/yyyy", CultureInfo.InvariantCulture), editor.rtbText.Text)
        End Using
    End Sub

    ' Find selects the first match, Find Next the next, past the last it starts over; Clear empties
    ' the search, after which Find Next does nothing.
    <Fact>
    Public Sub FindSelectsEachMatchInTurnAndClearStartsOver()
        Using editor As New AdvancedRTFEditor()
            editor.rtbText.Text = "one two one"
            editor.txtFind.Text = "one"
            editor.ToolStripButton3.PerformClick()
            Assert.Equal({0, 3}, {editor.rtbText.SelectionStart, editor.rtbText.SelectionLength})
            editor.ToolStripButton4.PerformClick()
            Assert.Equal({8, 3}, {editor.rtbText.SelectionStart, editor.rtbText.SelectionLength})
            editor.ToolStripButton4.PerformClick()
            editor.ToolStripButton4.PerformClick()
            Assert.Equal({0, 3}, {editor.rtbText.SelectionStart, editor.rtbText.SelectionLength})
            editor.ToolStripButton1.PerformClick()
            editor.ToolStripButton4.PerformClick()
            Assert.Equal("", editor.txtFind.Text)
            Assert.Equal({0, 3}, {editor.rtbText.SelectionStart, editor.rtbText.SelectionLength})
        End Using
    End Sub
End Class
