' Fills the picker's header labels and day grid for whichever calendar CalenderType selects:
' Gregorian, Hijri, or otherwise Jalali through faCal. Today writes a long display form of the
' current date into DToday.Text and a year/month/day string into DToday.Tag. CurMonth blanks the
' day cells, finds the weekday name of the month's first day and the month's length, passes both
' through DayNumber to MakeCal, then titles DMonth. Both Hijri paths apply _HijriCorrection.
Option Explicit On
Imports GARTALIN.[Date]
Imports System.Globalization

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    Private Sub Today()

        If CalenderType = CalendarStyle.Gregorian Then

            ' Both strings use enCul so names and digits stay English whatever the machine's
            ' culture; Tag keeps the sortable form, e.g. 2024/05/01.
            DToday.Text = DateTime.Now().ToString("dddd, MMMM dd, yyyy", enCul)
            DToday.Tag = (DateTime.Now().ToString("yyyy/MM/dd", enCul))

        ElseIf CalenderType = CalendarStyle.Hijri Then

            ' Text and Tag both take the same _HijriCorrection, so they describe the same shifted
            ' day.
            DToday.Text = Hijri.Dates.HDateNowLong(_HijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_HijriCorrection)

        Else

            Dim dtmCurDate As String = DateTime.Now().ToString("yyyy/MM/dd", enCul)
            Dim gc As New GregorianCalendar()
            ' Year, month and day are read by position from the yyyy/MM/dd string (characters 1-4,
            ' 6-7, 9-10) and built as a Gregorian DateTime for faCal to convert.
            Dim dtmDate As New DateTime(CInt(Mid(dtmCurDate, 1, 4)), CInt(Mid(dtmCurDate, 6, 2)), CInt(Mid(dtmCurDate, 9, 2)), gc)
            ' Format pads month and day to two digits, so month 7 day 3 gives .../07/03.
            Dim JalaliDate As String = faCal.GetYear(dtmDate) & "/" & Format(faCal.GetMonth(dtmDate), "00") & "/" & Format(faCal.GetDayOfMonth(dtmDate), "00")

            DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiMonthName(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiYear(JalaliDate)
            DToday.Tag = faCal.GetYear(dtmDate) & "/" & Format(faCal.GetMonth(dtmDate), "00") & "/" & Format(faCal.GetDayOfMonth(dtmDate), "00")

        End If

    End Sub

    Private Sub CurMonth(ByVal Year As Integer, ByVal Month As Integer)

        Dim Fd As Integer = -1

        Dim Monthg As GregorianMonth
        Dim MonthH As HijriMonth
        Dim MonthJ As JalaliMonth

        ' All 42 cells DM1 to DM42 are blanked before MakeCal fills the new month.
        For x As Integer = 1 To 42
            tblDays.Controls("DM" & x).Text = ""
        Next

        If CalenderType = CalendarStyle.Gregorian Then

            ' Parses the first of the requested month, e.g. Year 2024 and Month 5 give 2024/05/01,
            ' to get its English weekday name.
            Dim dtm As DateTime = DateTime.ParseExact(Year & "/" & Format(Month, "00") & "/01", "yyyy/MM/dd", enCul)
            Dim DayNm As String = dtm.ToString("dddd", enCul.DateTimeFormat)
            Fd = DayNumber(DayNm)

            Dim CountDay As Integer
            CountDay = System.DateTime.DaysInMonth(dtm.Year, dtm.Month)
            MakeCal(Fd, CountDay, dtm.Year, dtm.Month)

        ElseIf CalenderType = CalendarStyle.Hijri Then

            Dim HC As New HijriCalendar
            ' Passing HijriCalendar makes Year and Month Hijri values; the weekday is taken after
            ' subtracting _HijriCorrection days, matching Today.
            Dim dtm As New DateTime(Year, Month, 1, HC)
            Dim DayNm As String = dtm.AddDays((-1 * _HijriCorrection)).ToString("dddd", enCul.DateTimeFormat)
            Fd = DayNumber(DayNm)

            Dim CountDay As Integer
            CountDay = arCul.Calendar.GetDaysInMonth(Year, Month)
            MakeCal(Fd, CountDay, Year, Month)

        Else

            Dim dtmPersian As New DateTime(Year, Month, 1, faCal)
            ' The weekday name is formatted with faCul, unlike the English names in the other
            ' branches.
            Dim DayNm As String = dtmPersian.ToString("dddd", faCul.DateTimeFormat)
            Fd = DayNumber(DayNm)

            Dim CountDay As Integer
            CountDay = SunCalendar.SunCalendar.DaysInMonth(Year, Month)
            MakeCal(Fd, CountDay, Year, Month)

            Dim dtmCurDate As String = DateTime.Now().ToString("yyyy/MM/dd", enCul)
            Dim gc As New GregorianCalendar()
            Dim dtmDate As New DateTime(CInt(Mid(dtmCurDate, 1, 4)), CInt(Mid(dtmCurDate, 6, 2)), CInt(Mid(dtmCurDate, 9, 2)), gc)

        End If

        If CalenderType = CalendarStyle.Gregorian Then
            ' Converting the number to the month enum makes ToString give the member whose value
            ' equals Month, or the number itself if none matches.
            Monthg = Month
        ElseIf CalenderType = CalendarStyle.Hijri Then
            MonthH = Month
        Else
            MonthJ = Month
        End If

        ' Hijri and Jalali titles are shown right to left; Gregorian left to right.
        If CalenderType = CalendarStyle.Gregorian Then
            DMonth.Text = Monthg.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DMonth.Text = MonthH.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            DMonth.Text = MonthJ.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If

    End Sub

End Class
