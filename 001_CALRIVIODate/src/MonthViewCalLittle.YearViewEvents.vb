' Drives the navigation buttons of a small calendar control through month, year, decade and
' century views. The header button btnT climbs one level per click, rewriting its own text and the
' twelve grid buttons M1–M12 with years or year ranges. A grid click goes back down one level, or,
' from the year view, opens the chosen month through CurMonth. _calendarViewMode is the shared
' state that picks each handler's branch, and btnT.Text must hold the year or range written at the
' previous level, because later clicks parse it back into a number.
Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

    'Variables----------------------------------------------------------------------------------------------------------------------------------------------

    'Events-------------------------------------------------------------------------------------------------------------------------------------------------
    'Declare the event.

#Region " Buttons Click "
    'Year Buttons
    Private Sub btnT_Click(sender As Object, e As EventArgs) Handles btnT.Click
        ' M1 and M12 are grayed because in both decade and century layouts they show the
        ' neighbouring period (t - 1 and t + 10, or the decade before and after). In Century mode
        ' neither branch changes the mode, so the century block below just reparses its own "1900
        ' - 1999" text and redraws the same values.
        If _calendarViewMode = ViewMode.Year Then
            M1.ForeColor = Color.Gray
            M12.ForeColor = Color.Gray
            _calendarViewMode = ViewMode.Decade
        ElseIf _calendarViewMode = ViewMode.Decade Then
            M1.ForeColor = Color.Gray
            M12.ForeColor = Color.Gray
            _calendarViewMode = ViewMode.Century
        End If

        If _calendarViewMode = ViewMode.Decade Then
            ' In year view btnT.Text holds a single year such as "2023", converted implicitly to a
            ' number: 2023 - 3 = 2020, giving the header "2020 - 2029", with M1 = 2019 and M12 =
            ' 2030.
            Dim t As Integer = btnT.Text - btnT.Text Mod 10
            btnT.Text = t & " - " & t + 9
            btnT.Tag = t
            M1.Text = t - 1
            M2.Text = t
            M3.Text = t + 1
            M4.Text = t + 2
            M5.Text = t + 3
            M6.Text = t + 4
            M7.Text = t + 5
            M8.Text = t + 6
            M9.Text = t + 7
            M10.Text = t + 8
            M11.Text = t + 9
            M12.Text = t + 10
        End If

        If _calendarViewMode = ViewMode.Century Then
            Dim t As Integer
            ' The decade header "2020 - 2029" splits into "2020 " and " 2029". Only the first part
            ' is used, and the trailing space survives the numeric conversion: 2020 - 20 = 2000,
            ' so M1 shows "1990 - 1999" and M12 shows "2100 - 2109".
            Dim y As String() = btnT.Text.Split("-")
            t = y(0) - y(0) Mod 100
            btnT.Tag = t
            btnT.Text = t & " - " & t + 99
            M1.Text = t - 10 & " - " & t - 1
            M2.Text = t & " - " & t + 9
            M3.Text = t + 10 & " - " & t + 19
            M4.Text = t + 20 & " - " & t + 29
            M5.Text = t + 30 & " - " & t + 39
            M6.Text = t + 40 & " - " & t + 49
            M7.Text = t + 50 & " - " & t + 59
            M8.Text = t + 60 & " - " & t + 69
            M9.Text = t + 70 & " - " & t + 79
            M10.Text = t + 80 & " - " & t + 89
            M11.Text = t + 90 & " - " & t + 99
            M12.Text = t + 100 & " - " & t + 109
        End If

    End Sub
    'Month Buttons
    Private Sub M1_Click(sender As Object, e As EventArgs) Handles M1.Click, M2.Click, M3.Click, M4.Click, M5.Click, M6.Click, M7.Click, M8.Click, M9.Click, M10.Click, M11.Click, M12.Click
        ' In year view each grid button's Tag holds its month number 1–12, set by the decade
        ' branch below. btnT.Text holds the year.
        If _calendarViewMode = ViewMode.Year Then
            _calendarViewMode = ViewMode.Month
            ' Widens column 1 to 100 and collapses column 2 to 0, so the viewer table shows the
            ' month panel instead of the grid.
            tblViewer.ColumnStyles(1).Width = 100
            tblViewer.ColumnStyles(2).Width = 0
            ' The chosen year and month are stored only in the field pair of the active calendar
            ' style. Any style other than Gregorian or Hijri falls to the Jalali fields.
            If CalenderType = CalendarStyle.Gregorian Then
                _currentYearGr = CInt(btnT.Text)
                _currentMonthGr = CInt(sender.tag)

            ElseIf CalenderType = CalendarStyle.Hijri Then
                _currentYearHj = CInt(btnT.Text)
                _currentMonthHj = CInt(sender.tag)
            Else
                _currentYearJa = CInt(btnT.Text)
                _currentMonthJa = CInt(sender.tag)
            End If

            ' tblMonth is hidden before CurMonth rebuilds the month for the chosen year and month
            ' number.
            tblMonth.Visible = False
            CurMonth(CInt(btnT.Text), CInt(sender.tag))
        ElseIf _calendarViewMode = ViewMode.Decade Then
            ' Each decade button's text is a single year, so it becomes both the header text and
            ' its Tag. The grayed M1 and M12 buttons also work and open the neighbouring year.
            btnT.Text = sender.Text
            btnT.Tag = sender.Text
            M1.ForeColor = Color.Black
            M12.ForeColor = Color.Black
            _calendarViewMode = ViewMode.Year
            If _calendarType = CalendarStyle.Gregorian Then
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
            ElseIf _calendarType = CalendarStyle.Hijri Then
                M1.Text = HijriMonth.المحرّم.ToString
                M2.Text = HijriMonth.صفر.ToString
                M3.Text = HijriMonth.ربيع_الاول.ToString
                M4.Text = HijriMonth.ربيع_الثانى.ToString
                M5.Text = HijriMonth.جماد_اول.ToString
                M6.Text = HijriMonth.جماد_ثاني.ToString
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
            ' These Tags are what the year branch above reads as the month number, so they must
            ' match the order of the names.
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
        ElseIf _calendarViewMode = ViewMode.Century Then
            _calendarViewMode = ViewMode.Decade
            btnT.Text = sender.Text
            ' A century button's text such as "1990 - 1999" yields "1990 ", and 1990 - 0 = 1990.
            ' The grayed M12 "2100 - 2109" opens the 2100s decade.
            Dim y As String() = btnT.Text.Split("-")
            Dim t As Integer = y(0) - y(0) Mod 10
            btnT.Text = t & " - " & t + 9
            btnT.Tag = t
            M1.Text = t - 1
            M2.Text = t
            M3.Text = t + 1
            M4.Text = t + 2
            M5.Text = t + 3
            M6.Text = t + 4
            M7.Text = t + 5
            M8.Text = t + 6
            M9.Text = t + 7
            M10.Text = t + 8
            M11.Text = t + 9
            M12.Text = t + 10
        End If
    End Sub
    Private Sub btnToday_Click(sender As Object, e As EventArgs) Handles btnToday.Click
        ' The month offset goes back to zero and the view goes to Month before Now() is called,
        ' and then the viewer switches to the month column.
        _monthDif = 0
        _calendarViewMode = ViewMode.Month
        Now()
        tblViewer.ColumnStyles(1).Width = 100
        tblViewer.ColumnStyles(2).Width = 0
    End Sub
    Private Sub DToday_Click(sender As Object, e As EventArgs) Handles DToday.Click
        _monthDif = 0
        Now()
        ' DToday's Tag supplies the selected date, which is stored before DayClick is raised with
        ' the clicked button as sender.
        _selectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
    End Sub
#End Region
End Class
