Imports GARTALIN.Office
Imports Xunit

Public Class RTFEditorTests
    ' The editor builds its menu, its three bars and its rich text box, which holds what is typed.
    <Fact>
    Public Sub ConstructsWithItsBarsAndHoldsTypedText()
        Using editor As New AdvancedRTFEditor()
            Assert.Equal({"ToolStrip1", "ToolStrip2", "ToolStrip3"},
                         editor.ToolStripContainer1.TopToolStripPanel.Controls.Cast(Of Control).Select(Function(c) c.Name).OrderBy(Function(n) n))
            editor.rtbText.SelectedText = "typed text"
            Assert.Equal("typed text", editor.rtbText.Text)
        End Using
    End Sub
End Class
