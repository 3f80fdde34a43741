' Shows the current date and builds a month grid in whichever calendar CalenderType selects:
' Gregorian, Hijri, or a third branch that uses faCal and SunCalendar. Today writes a long,
' readable date into DToday.Text and a yyyy/MM/dd string into DToday.Tag. CurMonth clears the 42
' day cells, then finds the weekday of the month's first day and the month's length. It passes
' both to MakeCal and writes the month header.
Imports GARTALIN.Windows.Forms

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    Private Sub Today()
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = Date.Now.ToString("dddd, MMMM dd, yyyy", enCul)
            ' The Tag always holds a zero-padded yyyy/MM/dd string, while the Text is only for
            ' display.
            DToday.Tag = Date.Now.ToString("yyyy/MM/dd", enCul)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DToday.Text = Hijri.Dates.HDateNowLong(_HijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_HijriCorrection)
        Else
            ' The Gregorian date is formatted as yyyy/MM/dd so that Mid can slice out the year
            ' (characters 1–4), month (6–7) and day (9–10). These slices are then passed to the
            ' Date constructor.
            Dim todayText As String = Date.Now.ToString("yyyy/MM/dd", enCul)
            Dim myCalg As New System.Globalization.GregorianCalendar()
            Dim mydt As New Date(Mid(todayText, 1, 4), Mid(todayText, 6, 2), Mid(todayText, 9, 2), myCalg)
            ' faCal yields the year, month and day, and month 7 with day 5 is padded to
            ' ".../07/05". SunCalendar's helpers receive this string.
            Dim strDate1 As String = faCal.GetYear(mydt) & "/" & Format(faCal.GetMonth(mydt), "00") & "/" & Format(faCal.GetDayOfMonth(mydt), "00")
            DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(strDate1) & " " & SunCalendar.SunCalendar.ShamsiDay(strDate1) & " " & SunCalendar.SunCalendar.ShamsiMonthName(strDate1) & " " & SunCalendar.SunCalendar.ShamsiYear(strDate1)
            DToday.Tag = faCal.GetYear(mydt) & "/" & Format(faCal.GetMonth(mydt), "00") & "/" & Format(faCal.GetDayOfMonth(mydt), "00")
        End If
        ' Resetting to today hides btnSelected and collapses the first column of tblConversions to
        ' zero width.
        btnSelected.Visible = False
        tblConversions.ColumnStyles(0).Width = 0
    End Sub

    Private Sub CurMonth(ByVal Year As Integer, ByVal Month As Integer)
        Dim day1 As Integer = -1
        Dim GM As GregorianMonth
        Dim HM As HijriMonth
        Dim JM As JalaliMonth
        ' The grid has 42 cells, six rows of seven days, and all of them are blanked before
        ' MakeCal refills them.
        For n As Integer = 1 To 42
            tblDays.Controls("DM" & n).Text = ""
        Next
        If CalenderType = CalendarStyle.Gregorian Then
            ' Parsing a yyyy/MM/01 string gives the month's first day, so month 3 becomes "03".
            Dim mDate As DateTime = DateTime.ParseExact((Year & "/" & Format(Month, "00") & "/01"), "yyyy/MM/dd", enCul)
            Dim firstDayName As String = mDate.ToString("dddd", enCul.DateTimeFormat)
            day1 = DayNumber(firstDayName)
            Dim DaysInMonth As Integer
            DaysInMonth = Date.DaysInMonth(mDate.Year, mDate.Month)
            MakeCal(day1, DaysInMonth, mDate.Year, mDate.Month)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            Dim hijriCal As System.Globalization.HijriCalendar
            hijriCal = New System.Globalization.HijriCalendar

            Dim mDate As Date
            mDate = New Date(Year, Month, 1, hijriCal)
            ' The weekday is shifted back by _HijriCorrection days, so a correction of 1 reports
            ' the weekday one day earlier.
            Dim firstDayName As String = mDate.AddDays(-1 * _HijriCorrection).ToString("dddd", enCul.DateTimeFormat)
            day1 = DayNumber(firstDayName)
            Dim DaysinMonth As Integer = arCul.Calendar.GetDaysInMonth(Year, Month)
            MakeCal(day1, DaysinMonth, Year, Month)

        Else
            Dim mDate1 As New Date(Year, Month, 1, faCal)
            ' This name is formatted with faCul rather than enCul, so DayNumber receives it in
            ' that culture's format.
            Dim firstDayName As String = mDate1.ToString("dddd", faCul.DateTimeFormat)
            day1 = DayNumber(firstDayName)
            Dim DaysinMonth As Integer = SunCalendar.SunCalendar.DaysInMonth(Year, Month)
            MakeCal(day1, DaysinMonth, Year, Month)
        End If
        ' The month number is converted to the matching month enum, and its ToString supplies the
        ' name shown in the header.
        If CalenderType = CalendarStyle.Gregorian Then
            GM = Month
        ElseIf CalenderType = CalendarStyle.Hijri Then
            HM = Month
        Else
            JM = Month
        End If

        ' Only the Gregorian header is left-to-right, and only this branch sets btnToday's
        ' direction.
        If CalenderType = CalendarStyle.Gregorian Then
            DMonth.Text = GM.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
            btnToday.RightToLeft = System.Windows.Forms.RightToLeft.No
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DMonth.Text = HM.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            DMonth.Text = JM.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If
    End Sub
End Class
