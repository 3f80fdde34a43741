' Lets the user zoom the calendar header between month, year, decade and century views and jump
' back to today. The title button btnT zooms out one level per click, and the twelve cells M1 to
' M12 zoom back in. Both handlers read and rewrite btnT.Text and the cell texts, and each level
' parses the text that the previous level wrote. _CalendarViewMode records the current level. A
' cell click in Year mode hands the chosen year and month to CurMonth, and the two Today handlers
' reset MonthDif and adjust the panels.
Imports CALRIVIO.CalrivioUtils.UserTheme
Imports System.Drawing.Drawing2D

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Zooms out one level. The mode is advanced first and the grid is then refilled for the new
    ''' mode, so the Decade and Century blocks serve whichever level was reached. In Century mode a
    ''' click recomputes the same century, and in Month mode nothing changes.
    ''' </summary>
    Private Sub btnT_Click(ByVal sender As System.Object,
                           ByVal e As EventArgs) _
                           Handles btnT.Click
        If Me._CalendarViewMode = ViewMode.Year Then
            Me._CalendarViewMode = ViewMode.Decade
        ElseIf Me._CalendarViewMode = ViewMode.Decade Then
            Me._CalendarViewMode = ViewMode.Century
        End If
        If Me._CalendarViewMode = ViewMode.Decade Then
            ' In Year mode btnT.Text holds a plain year, which is rounded down to its decade. For
            ' example, 1403 gives st 1400, the title "1400 - 1409" and cells 1399 to 1410, one
            ' year on either side.
            Dim st As Integer = (CDbl(Me.btnT.Text) - (CDbl(Me.btnT.Text) Mod 10))
            Me.btnT.Text = st & " - " & st + 9
            Me.btnT.Tag = st
            Me.M1.Text = st - 1
            Me.M2.Text = st
            Me.M3.Text = st + 1
            Me.M4.Text = st + 2
            Me.M5.Text = st + 3
            Me.M6.Text = st + 4
            Me.M7.Text = st + 5
            Me.M8.Text = st + 6
            Me.M9.Text = st + 7
            Me.M10.Text = st + 8
            Me.M11.Text = st + 9
            Me.M12.Text = st + 10
        End If
        If Me._CalendarViewMode = ViewMode.Century Then
            ' The title is a range such as "1400 - 1409", and its first part is rounded down to
            ' the century. That gives st 1400 and the title "1400 - 1499", and the cells run from
            ' "1390 - 1399" to "1500 - 1509".
            Dim st As Integer = Me.btnT.Text.Split("-")(0) - (Me.btnT.Text.Split("-")(0) Mod 100)
            Me.btnT.Tag = st
            Me.btnT.Text = st & " - " & st + 99
            Me.M1.Text = st - 10 & " - " & st - 1
            Me.M2.Text = st & " - " & st + 9
            Me.M3.Text = st + 10 & " - " & st + 19
            Me.M4.Text = st + 20 & " - " & st + 29
            Me.M5.Text = st + 30 & " - " & st + 39
            Me.M6.Text = st + 40 & " - " & st + 49
            Me.M7.Text = st + 50 & " - " & st + 59
            Me.M8.Text = st + 60 & " - " & st + 69
            Me.M9.Text = st + 70 & " - " & st + 79
            Me.M10.Text = st + 80 & " - " & st + 89
            Me.M11.Text = st + 90 & " - " & st + 99
            Me.M12.Text = st + 100 & " - " & st + 109
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all twelve cells, and what a click means depends on the current level.
    ''' sender is read late-bound for its Text and Tag.
    ''' </summary>
    Private Sub M1_Click(ByVal sender As System.Object,
                         ByVal e As System.EventArgs) _
                         Handles M1.Click, M2.Click, M3.Click, _
            M4.Click, M5.Click, M6.Click, M7.Click, M8.Click, _
            M9.Click, M10.Click, M11.Click, M12.Click
        If Me._CalendarViewMode = ViewMode.Year Then
            Me._CalendarViewMode = ViewMode.Month
            ' Sets column 1 to 100 and column 2 to 0, which switches tblViewer to its month part.
            Me.tblViewer.ColumnStyles(1).Width = 100
            Me.tblViewer.ColumnStyles(2).Width = 0
            ' The year comes from the title, and the month number comes from the cell's Tag, which
            ' the Decade branch below set to 1 through 12.
            If CalenderType = CalendarStyle.Gregorian Then
                CurrentYearGr = Me.btnT.Text
                CurrentMonthGr = sender.tag
            ElseIf CalenderType = CalendarStyle.Hijri Then
                CurrentYearHj = Me.btnT.Text
                CurrentMonthHj = sender.tag
            Else
                CurrentYearJa = Me.btnT.Text
                CurrentMonthJa = sender.tag
            End If
            CurMonth(Me.btnT.Text, sender.tag)
        ElseIf Me._CalendarViewMode = ViewMode.Decade Then
            ' In Decade mode each cell's text is a single year. That year becomes the title, which
            ' the next Year-mode click reads back.
            Me.btnT.Text = sender.Text
            Me.btnT.Tag = sender.Text
            Me._CalendarViewMode = ViewMode.Year
            ' Month names come from the enum of the active calendar in calendar order, so cell n
            ' shows month n, matching Tag n.
            If Me._CalendarType = CalendarStyle.Gregorian Then
                Me.M1.Text = GregorianMonth.January.ToString
                Me.M2.Text = GregorianMonth.February.ToString
                Me.M3.Text = GregorianMonth.March.ToString
                Me.M4.Text = GregorianMonth.April.ToString
                Me.M5.Text = GregorianMonth.May.ToString
                Me.M6.Text = GregorianMonth.June.ToString
                Me.M7.Text = GregorianMonth.July.ToString
                Me.M8.Text = GregorianMonth.August.ToString
                Me.M9.Text = GregorianMonth.September.ToString
                Me.M10.Text = GregorianMonth.October.ToString
                Me.M11.Text = GregorianMonth.November.ToString
                Me.M12.Text = GregorianMonth.December.ToString
            ElseIf Me._CalendarType = CalendarStyle.Hijri Then
                Me.M1.Text = HijriMonth.المحرّم.ToString
                Me.M2.Text = HijriMonth.صفر.ToString
                Me.M3.Text = HijriMonth.ربيع_الاول.ToString
                Me.M4.Text = HijriMonth.ربيع_الثانى.ToString
                Me.M5.Text = HijriMonth.جمادى_الاول.ToString
                Me.M6.Text = HijriMonth.جمادى_الثانى.ToString
                Me.M7.Text = HijriMonth.رجب.ToString
                Me.M8.Text = HijriMonth.شعبان.ToString
                Me.M9.Text = HijriMonth.رمضان.ToString
                Me.M10.Text = HijriMonth.شوّال.ToString
                Me.M11.Text = HijriMonth.ذى_القعدة.ToString
                Me.M12.Text = HijriMonth.ذى_الحجة.ToString
            Else
                Me.M1.Text = JalaliMonth.فروردین.ToString
                Me.M2.Text = JalaliMonth.اردیبهشت.ToString
                Me.M3.Text = JalaliMonth.خرداد.ToString
                Me.M4.Text = JalaliMonth.تیر.ToString
                Me.M5.Text = JalaliMonth.مرداد.ToString
                Me.M6.Text = JalaliMonth.شهریور.ToString
                Me.M7.Text = JalaliMonth.مهر.ToString
                Me.M8.Text = JalaliMonth.آبان.ToString
                Me.M9.Text = JalaliMonth.آذر.ToString
                Me.M10.Text = JalaliMonth.دی.ToString
                Me.M11.Text = JalaliMonth.بهمن.ToString
                Me.M12.Text = JalaliMonth.اسفند.ToString
            End If
            Me.M1.Tag = 1
            Me.M2.Tag = 2
            Me.M3.Tag = 3
            Me.M4.Tag = 4
            Me.M5.Tag = 5
            Me.M6.Tag = 6
            Me.M7.Tag = 7
            Me.M8.Tag = 8
            Me.M9.Tag = 9
            Me.M10.Tag = 10
            Me.M11.Tag = 11
            Me.M12.Tag = 12
        ElseIf Me._CalendarViewMode = ViewMode.Century Then
            Me._CalendarViewMode = ViewMode.Decade
            Me.btnT.Text = sender.Text
            ' The clicked cell holds a decade range such as "1410 - 1419". Rounding its start to
            ' 10 gives 1410, and the cells become 1409 to 1420, the same layout btnT_Click builds.
            Dim st As Integer = Me.btnT.Text.Split("-")(0) - (Me.btnT.Text.Split("-")(0) Mod 10)
            Me.btnT.Text = st & " - " & st + 9
            Me.btnT.Tag = st
            Me.M1.Text = st - 1
            Me.M2.Text = st
            Me.M3.Text = st + 1
            Me.M4.Text = st + 2
            Me.M5.Text = st + 3
            Me.M6.Text = st + 4
            Me.M7.Text = st + 5
            Me.M8.Text = st + 6
            Me.M9.Text = st + 7
            Me.M10.Text = st + 8
            Me.M11.Text = st + 9
            Me.M12.Text = st + 10
        End If
    End Sub
    ''' <summary>
    ''' Resets MonthDif to 0 and forces Month mode. It also restores the month columns of tblViewer,
    ''' even if a year, decade or century grid was showing.
    ''' </summary>
    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        MonthDif = 0
        Me._CalendarViewMode = ViewMode.Month
        Now()
        Me.btnSelected.Visible = False
        Me.tblConversions.ColumnStyles(0).Width = 0
        Me.tblViewer.ColumnStyles(1).Width = 100
        Me.tblViewer.ColumnStyles(2).Width = 0
    End Sub
    ''' <summary>
    ''' Uses the date stored in DToday's Tag as the selected date and raises DayClick with DToday as
    ''' sender. Unlike btnToday_Click, it leaves the view mode and the tblViewer columns unchanged.
    ''' </summary>
    Private Sub DToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToday.Click
        MonthDif = 0
        Now()
        Me._SelectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
        Me.btnSelected.Visible = False
        Me.tblConversions.ColumnStyles(0).Width = 0

    End Sub
End Class
