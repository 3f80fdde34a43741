' Drives the picker's drill-up and drill-down between year, decade and century views by rewriting
' the header button btnT and the twelve cell buttons M1 to M12 in place. Clicking btnT climbs one
' level (Year to Decade to Century) and relabels the cells. Clicking a cell descends one level,
' and in Year view it opens the month grid. _CalendarViewMode records the current level. btnT.Text
' carries the year or range that the next step parses, so the order in which Text is read and
' rewritten matters.
Partial Class frmPicker
    Inherits System.Windows.Forms.Form


    Private Sub btnT_Click(sender As Object, e As System.EventArgs) Handles btnT.Click
        ' Century has no higher level, so a click there recomputes the same century, and in Month
        ' view neither block below runs.
        If _CalendarViewMode = ViewMode.Year Then
            _CalendarViewMode = ViewMode.Decade
        ElseIf _CalendarViewMode = ViewMode.Decade Then
            _CalendarViewMode = ViewMode.Century
        End If

        Dim FD As Integer
        Dim FC As Integer
        If _CalendarViewMode = ViewMode.Decade Then
            ' In Year view btnT.Text holds one year, e.g. "2024" gives FD = 2020, a header of
            ' "2020 - 2029", and cells 2019 through 2030, so one neighbouring year sits on each
            ' side of the decade.
            FD = btnT.Text - btnT.Text Mod 10
            btnT.Text = FD & " - " & FD + 9
            btnT.Tag = FD
            M1.Text = FD - 1
            M2.Text = FD
            M3.Text = FD + 1
            M4.Text = FD + 2
            M5.Text = FD + 3
            M6.Text = FD + 4
            M7.Text = FD + 5
            M8.Text = FD + 6
            M9.Text = FD + 7
            M10.Text = FD + 8
            M11.Text = FD + 9
            M12.Text = FD + 10
        End If


        If _CalendarViewMode = ViewMode.Century Then

            ' The decade header reads "2020 - 2029", and its first part "2020 " is converted
            ' implicitly. FC = 2000 gives a header of "2000 - 2099" and cells from "1990 - 1999"
            ' to "2100 - 2109".
            Dim M() As String = btnT.Text.Split("-")
            FC = M(0) - M(0) Mod 100
            btnT.Tag = FC
            btnT.Text = FC & " - " & FC + 99

            M1.Text = FC - 10 & " - " & FC - 1
            M2.Text = FC & " - " & FC + 9
            M3.Text = FC + 10 & " - " & FC + 19
            M4.Text = FC + 20 & " - " & FC + 29
            M5.Text = FC + 30 & " - " & FC + 39
            M6.Text = FC + 40 & " - " & FC + 49
            M7.Text = FC + 50 & " - " & FC + 59
            M8.Text = FC + 60 & " - " & FC + 69
            M9.Text = FC + 70 & " - " & FC + 79
            M10.Text = FC + 80 & " - " & FC + 89
            M11.Text = FC + 90 & " - " & FC + 99
            M12.Text = FC + 100 & " - " & FC + 109

        End If
    End Sub

    ''' <summary>
    ''' A single handler serves all twelve cells, and sender tells which cell was clicked, so its
    ''' Text or Tag supplies the chosen value.
    ''' </summary>
    Private Sub M1_Click(sender As Object, e As System.EventArgs) Handles M12.Click, M11.Click, M10.Click, M9.Click, M8.Click, M7.Click, M6.Click, M5.Click, M4.Click, M3.Click, M2.Click, M1.Click
        If _CalendarViewMode = ViewMode.Year Then
            _CalendarViewMode = ViewMode.Month
            ' Widens column 1 to full width and collapses column 2 to zero, switching the table
            ' from the cell grid to the month display.
            tblViewer.ColumnStyles(1).Width = 100
            tblViewer.ColumnStyles(2).Width = 0
            If CalenderType = CalendarStyle.Gregorian Then
                ' In Year view btnT.Text is the year, and the cell's Tag is the month number 1 to
                ' 12 assigned further down.
                CurrentYearGr = btnT.Text
                CurrentMonthGr = sender.tag
            ElseIf CalenderType = CalendarStyle.Hijri Then
                CurrentYearHj = btnT.Text
                CurrentMonthHj = sender.tag
            Else
                CurrentYearJa = btnT.Text
                CurrentMonthJa = sender.tag
            End If
            CurMonth(CInt(btnT.Text), CInt(sender.tag))

        ElseIf _CalendarViewMode = ViewMode.Decade Then
            ' A decade cell holds a single year such as "2019". The edge cells fall outside the
            ' decade but are handled the same way.
            btnT.Text = sender.Text
            btnT.Tag = sender.Text
            _CalendarViewMode = ViewMode.Year
            If _CalendarType = CalendarStyle.Gregorian Then
                M1.Text = GregorianMonth.January.ToString
                M2.Text = GregorianMonth.February.ToString
                M3.Text = GregorianMonth.March.ToString
                M4.Text = GregorianMonth.April.ToString
                M5.Text = GregorianMonth.May.ToString
                M6.Text = GregorianMonth.June.ToString
                M7.Text = GregorianMonth.July.ToString
                M8.Text = GregorianMonth.August.ToString
                M9.Text = GregorianMonth.September.ToString
                M10.Text = GregorianMonth.October.ToString
                M11.Text = GregorianMonth.November.ToString
                M12.Text = GregorianMonth.December.ToString
            ElseIf _CalendarType = CalendarStyle.Hijri Then
                M1.Text = HijriMonth.المحرّم.ToString
                M2.Text = HijriMonth.صفر.ToString
                M3.Text = HijriMonth.ربيع_الأول.ToString
                M4.Text = HijriMonth.ربيع_الثاني.ToString
                M5.Text = HijriMonth.جمادى_الأولى.ToString
                M6.Text = HijriMonth.جمادى_الآخرة.ToString
                M7.Text = HijriMonth.رجب.ToString
                M8.Text = HijriMonth.شعبان.ToString
                M9.Text = HijriMonth.رمضان.ToString
                M10.Text = HijriMonth.شوّال.ToString
                M11.Text = HijriMonth.ذو_القعدة.ToString
                M12.Text = HijriMonth.ذو_الحجة.ToString
            Else
                M1.Text = JalaliMonth.فروردین.ToString
                M2.Text = JalaliMonth.اردیبهشت.ToString
                M3.Text = JalaliMonth.خرداد.ToString
                M4.Text = JalaliMonth.تیر.ToString
                M5.Text = JalaliMonth.مرداد.ToString
                M6.Text = JalaliMonth.شهریور.ToString
                M7.Text = JalaliMonth.مهر.ToString
                M8.Text = JalaliMonth.آبان.ToString
                M9.Text = JalaliMonth.آذر.ToString
                M10.Text = JalaliMonth.دی.ToString
                M11.Text = JalaliMonth.بهمن.ToString
                M12.Text = JalaliMonth.اسفند.ToString
            End If
            ' These Tags are what the Year-view branch reads as the month number, so the cells
            ' must keep the order January through December.
            M1.Tag = 1
            M2.Tag = 2
            M3.Tag = 3
            M4.Tag = 4
            M5.Tag = 5
            M6.Tag = 6
            M7.Tag = 7
            M8.Tag = 8
            M9.Tag = 9
            M10.Tag = 10
            M11.Tag = 11
            M12.Tag = 12
        ElseIf _CalendarViewMode = ViewMode.Century Then

            _CalendarViewMode = ViewMode.Decade
            btnT.Text = sender.Text

            Dim FD As Integer
            ' A century cell such as "1990 - 1999" yields FD = 1990, which relabels the cells with
            ' the years 1989 through 2000.
            Dim M() As String = btnT.Text.Split("-")
            FD = M(0) - M(0) Mod 10
            btnT.Text = FD & " - " & FD + 9
            btnT.Tag = FD
            M1.Text = FD - 1
            M2.Text = FD
            M3.Text = FD + 1
            M4.Text = FD + 2
            M5.Text = FD + 3
            M6.Text = FD + 4
            M7.Text = FD + 5
            M8.Text = FD + 6
            M9.Text = FD + 7
            M10.Text = FD + 8
            M11.Text = FD + 9
            M12.Text = FD + 10
        End If
    End Sub

    Private Sub btnToday_Click(sender As Object, e As System.EventArgs) Handles btnToday.Click
        ' Resetting MonthDif to zero before Now() makes the month view return to the current
        ' month.
        MonthDif = 0
        _CalendarViewMode = ViewMode.Month
        Now()
        ' These are the same column widths used when a month is picked from the year view.
        tblViewer.ColumnStyles(1).Width = 100
        tblViewer.ColumnStyles(2).Width = 0
    End Sub

    Private Sub DToday_Click(sender As Object, e As System.EventArgs) Handles DToday.Click
        MonthDif = 0
        Now()
        ' _SelectedDate is set before DayClick is raised so that handlers of that event can read
        ' the chosen date.
        _SelectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
    End Sub
End Class
