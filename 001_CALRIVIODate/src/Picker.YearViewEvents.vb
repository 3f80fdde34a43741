' Handles the picker's zoom levels: the header button btnT climbs from a year to its decade and
' then to its century, while the twelve shared cells M1 to M12 drill back down from century to
' decade to year to one month. The current level is kept in _CalendarViewMode. btnT.Text holds the
' span being shown, and each step parses it either as a plain year or as a "start - end" pair, so
' the header must keep the format the previous level wrote. In year view, the cell Tags carry
' month numbers 1 to 12. Both today buttons reset MonthDif to 0 and call Now.
Imports CALRIVIO.Common.PersianCalendar

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    Private Sub btnT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnT.Click

        Dim YearSt As String()
        Dim YearInD As Integer

        ' M1 and M12 turn gray because, in decade and century views, they show the span just
        ' before and just after the current one. In month view neither branch matches, so nothing
        ' below runs.
        If _CalendarViewMode = ViewMode.Year Then
            Me.M1.ForeColor = Color.Gray : Me.M12.ForeColor = Color.Gray : _CalendarViewMode = ViewMode.Decade
        ElseIf _CalendarViewMode = ViewMode.Decade Then
            Me.M1.ForeColor = Color.Gray : Me.M12.ForeColor = Color.Gray : _CalendarViewMode = ViewMode.Century
        End If

        If _CalendarViewMode = ViewMode.Decade Then
            ' Here btnT.Text holds a plain year and is converted to a number implicitly. For
            ' example, 1403 gives 1403 - 3 = 1400, so the header reads "1400 - 1409" and the cells
            ' run from 1399 through 1410.
            YearInD = (Me.btnT.Text - (Me.btnT.Text Mod 10))
            Me.btnT.Text = YearInD & " - " & (YearInD + 9)
            Me.btnT.Tag = YearInD
            Me.M1.Text = YearInD - 1
            Me.M2.Text = YearInD
            Me.M3.Text = YearInD + 1
            Me.M4.Text = YearInD + 2
            Me.M5.Text = YearInD + 3
            Me.M6.Text = YearInD + 4
            Me.M7.Text = YearInD + 5
            Me.M8.Text = YearInD + 6
            Me.M9.Text = YearInD + 7
            Me.M10.Text = YearInD + 8
            Me.M11.Text = YearInD + 9
            Me.M12.Text = YearInD + 10

        End If

        If _CalendarViewMode = ViewMode.Century Then
            ' The header now reads "start - end". Splitting on "-" leaves the start year, which is
            ' rounded down to its century: "1430 - 1439" gives 1430 - 30 = 1400, and the cells run
            ' from "1390 - 1399" to "1500 - 1509". Clicking again in century view rebuilds the
            ' same century.
            YearSt = Me.btnT.Text.Split("-")
            YearInD = (YearSt(0) - (YearSt(0) Mod 100))
            Me.btnT.Tag = YearInD
            Me.btnT.Text = YearInD & " - " & YearInD + 99
            Me.M1.Text = YearInD - 10 & " - " & YearInD - 1
            Me.M2.Text = YearInD & " - " & YearInD + 9
            Me.M3.Text = YearInD + 10 & " - " & YearInD + 19
            Me.M4.Text = YearInD + 20 & " - " & YearInD + 29
            Me.M5.Text = YearInD + 30 & " - " & YearInD + 39
            Me.M6.Text = YearInD + 40 & " - " & YearInD + 49
            Me.M7.Text = YearInD + 50 & " - " & YearInD + 59
            Me.M8.Text = YearInD + 60 & " - " & YearInD + 69
            Me.M9.Text = YearInD + 70 & " - " & YearInD + 79
            Me.M10.Text = YearInD + 80 & " - " & YearInD + 89
            Me.M11.Text = YearInD + 90 & " - " & YearInD + 99
            Me.M12.Text = YearInD + 100 & " - " & YearInD + 109

        End If
    End Sub

    Private Sub M1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M1.Click, M2.Click, M3.Click, M4.Click, M5.Click, M6.Click, M7.Click, M8.Click, M9.Click, M10.Click, M11.Click, M12.Click

        Dim YearSt As String()
        Dim YearInD As Integer
        If _CalendarViewMode = ViewMode.Year Then
            ' Picking a month gives column 1 of tblViewer the width and collapses column 2 to
            ' zero.
            _CalendarViewMode = ViewMode.Month : Me.tblViewer.ColumnStyles(1).Width = 100 : Me.tblViewer.ColumnStyles(2).Width = 0

            ' sender.tag is the month number assigned when the decade view was left. The year and
            ' month are stored in the fields of the active calendar, and CurMonth is then called
            ' with the same pair.
            If CalenderType = CalendarStyle.Gregorian Then
                CurrentYearGr = Me.btnT.Text : CurrentMonthGr = sender.tag
            ElseIf CalenderType = CalendarStyle.Hijri Then
                CurrentYearHj = Me.btnT.Text : CurrentMonthHj = sender.tag
            Else
                CurrentYearJa = Me.btnT.Text : CurrentMonthJa = sender.tag
            End If
            Me.tblMonth.Visible = False

            CurMonth(Me.btnT.Text, sender.tag)

        ElseIf _CalendarViewMode = ViewMode.Decade Then

            ' The clicked cell holds a year, which becomes both the header text and its tag. M1
            ' and M12 go back to black because all twelve cells now show months of that year.
            Me.btnT.Text = sender.Text : Me.btnT.Tag = sender.Text

            Me.M1.ForeColor = Color.Black : Me.M12.ForeColor = Color.Black

            _CalendarViewMode = ViewMode.Year

            If _CalendarType = CalendarStyle.Gregorian Then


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

            ElseIf _CalendarType = CalendarStyle.Hijri Then

                Me.M1.Text = HijriMonth.المحرّم.ToString
                Me.M2.Text = HijriMonth.صفر.ToString
                Me.M3.Text = HijriMonth.ربيع_الاول.ToString
                Me.M4.Text = HijriMonth.ربيع_الاخر.ToString
                Me.M5.Text = HijriMonth.جمادى_الاولى.ToString
                Me.M6.Text = HijriMonth.جمادى_الأخرة.ToString
                Me.M7.Text = HijriMonth.رجب.ToString
                Me.M8.Text = HijriMonth.شعبان.ToString
                Me.M9.Text = HijriMonth.رمضان.ToString
                Me.M10.Text = HijriMonth.شوّال.ToString
                Me.M11.Text = HijriMonth.ذو_القعدة.ToString
                Me.M12.Text = HijriMonth.ذو_الحجة.ToString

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

            ' The year-view branch above passes these Tags as the month, so they must follow the
            ' same order as the labels.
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

        ElseIf _CalendarViewMode = ViewMode.Century Then

            _CalendarViewMode = ViewMode.Decade
            ' The cell text is a range such as "1410 - 1419". Its first part is rounded down to a
            ' multiple of 10, and the decade grid is rebuilt the same way as in btnT_Click, with
            ' M1 and M12 staying gray.
            Me.btnT.Text = sender.Text
            YearSt = Me.btnT.Text.Split("-")
            YearInD = (YearSt(0) - (YearSt(0) Mod 10))
            Me.btnT.Text = YearInD & " - " & (YearInD + 9)
            Me.btnT.Tag = YearInD
            Me.M1.Text = YearInD - 1
            Me.M2.Text = YearInD
            Me.M3.Text = YearInD + 1
            Me.M4.Text = YearInD + 2
            Me.M5.Text = YearInD + 3
            Me.M6.Text = YearInD + 4
            Me.M7.Text = YearInD + 5
            Me.M8.Text = YearInD + 6
            Me.M9.Text = YearInD + 7
            Me.M10.Text = YearInD + 8
            Me.M11.Text = YearInD + 9
            Me.M12.Text = YearInD + 10

        End If
    End Sub

    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        ' Returns straight to month view from any zoom level: MonthDif is reset before Now is
        ' called, and the month column widths are restored afterwards.
        Me.MonthDif = 0
        Me._CalendarViewMode = ViewMode.Month
        Me.Now()
        Me.tblViewer.ColumnStyles(1).Width = 100
        Me.tblViewer.ColumnStyles(2).Width = 0
    End Sub

    Private Sub DToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DToday.Click
        Me.MonthDif = 0
        Me.Now()
        ' The selected date is taken from the button's Tag. DayClick is raised with this button as
        ' sender, so handlers treat it like a click on a day.
        Me._SelectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
    End Sub


End Class
