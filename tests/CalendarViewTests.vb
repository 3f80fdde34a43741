Imports Xunit
Imports GARTALIN.Date

Public Class CalendarViewTests
    ' CalendarViewMode rearranges tlpMonthView: each style puts the month bar (btnCurrentMonth) and the
    ' grid (tlpMonth) in their cells and stretches the prev/next buttons over their rows; StyleOne after
    ' StyleThree gives back the designer's layout.
    <Fact>
    Public Sub EachStyleLaysOutTheHeaderAndGridAndStyleOneComesBack()
        Using view As New CalendarView
            Dim table = CType(view.Controls.Find("tlpMonthView", True)(0), TableLayoutPanel)
            Dim layout = Function() String.Join(" ", From name In {"btnPrevMonth", "btnNextMonth", "btnCurrentMonth", "tlpMonth"}
                                                     Let c = view.Controls.Find(name, True)(0)
                                                     Select $"{table.GetColumn(c)},{table.GetRow(c)},{table.GetColumnSpan(c)}x{table.GetRowSpan(c)}")
            Dim designer = layout()
            Assert.Equal("0,0,1x1 2,0,1x1 0,1,3x1 0,2,3x1", designer)
            view.CalendarViewMode = CalendarView.ViewMode.StyleTwo
            Assert.Equal("0,0,1x2 2,0,1x2 1,1,1x1 0,2,3x1", layout())
            view.CalendarViewMode = CalendarView.ViewMode.StyleThree
            Assert.Equal("0,0,1x3 2,0,1x3 1,1,1x1 1,2,1x1", layout())
            view.CalendarViewMode = CalendarView.ViewMode.StyleOne
            Assert.Equal(designer, layout())
        End Using
    End Sub
End Class
