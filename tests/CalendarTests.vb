Imports System.Globalization
Imports System.Reflection
Imports Xunit
Imports Sun = CALRIVIO.Date.SunCalendar.SunCalendar
Imports CALRIVIO.Date.SunCalendar.Now

' Calendar, SunCalendar and SunCalendar.Now.Current (001_CALRIVIODate). Expected dates come from
' PersianCalendar, whose leap years follow the same 33-year rule. No input here reaches a MsgBox.
Public Class CalendarTests
    ' Weekday names, 1 = Saturday to 7 = Friday: ShamsiWeekDay's and the DayName enum's spelling.
    Private Shared ReadOnly WeekDayNames As String() = {"شنبه", "یکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه"}
    ''' <summary>
    ''' Same seven weekdays as WeekDayNames, but the second entry has a different first letter; long
    ''' dates and first-day-of-month names are checked against this list.
    ''' </summary>
    Private Shared ReadOnly EnumDayNames As String() = {"شنبه", "يکشنبه", "دوشنبه", "سه شنبه", "چهارشنبه", "پنجشنبه", "جمعه"}
    ''' <summary>
    ''' Farvardin to Esfand, so month m's name sits at index m - 1.
    ''' </summary>
    Private Shared ReadOnly MonthNames As String() = {"فروردين", "ارديبهشت", "خرداد", "تير", "مرداد", "شهريور", "مهر", "آبان", "آذر", "دي", "بهمن", "اسفند"}
    ''' <summary>
    ''' PersianCalendar is the reference: every expected Shamsi date, weekday and month length below
    ''' is worked out through it.
    ''' </summary>
    Private Shared ReadOnly Pc As New PersianCalendar()

    ''' <summary>
    ''' Turns a padded or unpadded "yyyy/M/d" Shamsi text into the Gregorian midnight of that day;
    ''' an impossible day makes PersianCalendar throw, failing the test.
    ''' </summary>
    Private Shared Function ToDate(sh As String) As Date
        Dim p = sh.Split("/"c)
        Return Pc.ToDateTime(CInt(p(0)), CInt(p(1)), CInt(p(2)), 0, 0, 0, 0)
    End Function

    ''' <summary>
    ''' Zero-pads month and day so the text compares directly with SunCalendar's padded output, e.g.
    ''' 1404/1/1 gives "1404/01/01".
    ''' </summary>
    Private Shared Function ToShamsi(d As Date) As String
        Return String.Format("{0:0000}/{1:00}/{2:00}", Pc.GetYear(d), Pc.GetMonth(d), Pc.GetDayOfMonth(d))
    End Function

    ''' <summary>
    ''' Maps .NET's Sunday = 0 numbering to this library's Saturday = 1: Saturday (6) gives 7 Mod 7
    ''' + 1 = 1, Sunday (0) gives 2, Friday (5) gives 7.
    ''' </summary>
    Private Shared Function WeekDayNumber(d As Date) As Integer
        Return (CInt(d.DayOfWeek) + 1) Mod 7 + 1
    End Function

    ' ----- Calendar: one test per job -----

    <Theory>
    <InlineData("IsJalali", "1403/12/30", True)>
    <InlineData("IsJalali", "1404/12/30", False)>
    <InlineData("IsJalali", "1403/02/31", True)>
    <InlineData("IsHijri", "1445/09/30", True)>
    <InlineData("IsHijri", "1445/13/01", False)>
    <InlineData("IsGregorian", "2024/02/29", True)>
    <InlineData("IsGregorian", "2023/02/29", False)>
    <InlineData("IsGregorian", "29-02-2024", True)>
    <InlineData("IsGregorian", "1600/01/01", False)>
    Public Sub CalendarTellsTheKindOfADate(check As String, text As String, expected As Boolean)
        ' CallByName binds the method named in the data late, so one theory covers IsJalali,
        ' IsHijri and IsGregorian; 1403 is leap, so only its Esfand has a 30th.
        Assert.Equal(expected, CBool(CallByName(New CALRIVIO.Date.Calendar(), check, CallType.Method, text)))
    End Sub

    <Theory>
    <InlineData("FormatJalali", "1403/1/1", "yyyy-MM-dd", "1403-01-01")>
    <InlineData("FormatJalali", "01/01/1403", "dddd", "چهارشنبه")>
    <InlineData("FormatJalali", "1405/09/24", "MMMM", "آذر")>
    <InlineData("FormatHijri", "1445/9/11", "dd/MM/yyyy", "11/09/1445")>
    <InlineData("FormatHijri", "1448/07/06", "dddd", "الثلاثاء")>
    <InlineData("FormatGregorian", "20/3/2024", "yyyy/MM/dd", "2024/03/20")>
    Public Sub CalendarFormatsADateInItsOwnCalendar(method As String, text As String, format As String, expected As String)
        ' The format is applied in the date's own calendar, so "MMMM" of 1405/09/24 gives a Shamsi
        ' month name and "dddd" of a Hijri date an Arabic weekday.
        Assert.Equal(expected, CStr(CallByName(New CALRIVIO.Date.Calendar(), method, CallType.Method, text, format)))
    End Sub

    <Fact>
    Public Sub CalendarConvertsBetweenGregorianJalaliAndHijri()
        Dim cal As New CALRIVIO.Date.Calendar()
        Dim hijri = cal.GregorianToHijri("2024/03/20")
        ' Either day is accepted, and the lines below compare with whatever value came back, so
        ' the round trips stay consistent with it.
        Assert.Contains(hijri, {"1445/09/10", "1445/09/11"})
        Assert.Equal("1403/01/01", cal.GregorianToJalali("2024/03/20"))
        Assert.Equal("2024/03/20", cal.JalaliToGregorian("1403/01/01"))
        ' Jalali 1403/01/01 is Gregorian 2024/03/20, so both roads to Hijri must give the same
        ' text.
        Assert.Equal(hijri, cal.JalaliToHijri("1403/01/01"))
        ' Every layout that the parse takes, padded or not.
        For Each jalali In {"1405/9/24", "24/09/1405", "1405 9 24", "1405-9-24"}
            ' Year-first, day-first, space- and dash-separated, padded or not: the parse must read
            ' all four as 1405/09/24.
            Assert.Equal("2026/12/15", cal.JalaliToGregorian(jalali))
        Next
        Assert.Equal("1448/07/06", cal.JalaliToHijri("1405-9-24"))
        ' 1405/9/1 is 23 days before 1405/9/24; 12 + 23 = 35, less a 29-day month 6, lands on
        ' 1448/07/06 as above.
        Assert.Equal("1448/06/12", cal.JalaliToHijri("1405/9/1"))
        Assert.Equal("1403/01/01", cal.HijriToJalali(hijri))
        Assert.Equal("2024/03/20", cal.HijriToGregorian(hijri))
    End Sub

    <Fact>
    Public Sub CalendarHijriDiffShiftsHijriDatesAndResetsOutOfRange()
        Dim cal As New CALRIVIO.Date.Calendar()
        Dim hijri = cal.GregorianToHijri("2024/03/20"), twoDaysOn = cal.GregorianToHijri("2024/03/22")
        ' A shift of 2 moves every Hijri result two days on, and Hijri input two days back before
        ' converting.
        cal.HijriDiff = 2
        Assert.Equal(twoDaysOn, cal.GregorianToHijri("2024/03/20"))
        Assert.Equal(twoDaysOn, cal.JalaliToHijri("1403/01/01"))
        ' Converting the shifted Hijri text subtracts the shift again, so it returns to the
        ' original Gregorian and Jalali days.
        Assert.Equal("2024/03/20", cal.HijriToGregorian(twoDaysOn))
        Assert.Equal("1403/01/01", cal.HijriToJalali(twoDaysOn))
        cal.HijriDiff = 3
        ' 3 lies outside the accepted range, so the setter leaves 0 and the output below is
        ' unshifted again.
        Assert.Equal(0, cal.HijriDiff)
        Assert.Equal(hijri, cal.GregorianToHijri("2024/03/20"))
    End Sub

    <Theory>
    <InlineData("IsJalali")>
    <InlineData("IsHijri")>
    <InlineData("IsGregorian")>
    <InlineData("GregorianToHijri")>
    <InlineData("GregorianToJalali")>
    <InlineData("HijriToGregorian")>
    <InlineData("HijriToJalali")>
    <InlineData("JalaliToGregorian")>
    <InlineData("JalaliToHijri")>
    Public Sub CalendarGivesFalseOrEmptyForEmptyAndMalformedText(method As String)
        Dim cal As New CALRIVIO.Date.Calendar()
        ' Empty text, month 13 with day 45, and non-numeric text: none may throw or show a
        ' message.
        For Each bad In {"", "2024/13/45", "abc"}
            Dim res = CallByName(cal, method, CallType.Method, bad)
            ' The result's runtime type picks the assertion: the Is* checks return Boolean, the
            ' conversions return String.
            If TypeOf res Is Boolean Then Assert.False(CBool(res)) Else Assert.Equal("", CStr(res))
        Next
    End Sub

    ' ----- SunCalendar: one test per job -----

    <Theory>
    <InlineData("1403/12/30", True, True)>
    <InlineData("1404/12/30", False, True)>
    <InlineData("1404/07/31", False, True)>
    <InlineData("1404/06/31", True, True)>
    <InlineData("1404/7/1", True, False)>
    <InlineData("1330/01/01", False, False)>
    <InlineData("13a9/01/01", False, False)>
    <InlineData("", False, False)>
    Public Sub SunCalendarChecksShamsiDatesAndTheirStyle(text As String, isShamsi As Boolean, isStyle As Boolean)
        ' IsShamsi asks whether the day exists, IsShamsiStyle only whether the text is padded
        ' yyyy/MM/dd: 1404/07/31 has the layout but month 7 has 30 days, 1404/7/1 exists but is
        ' unpadded.
        Assert.Equal(isShamsi, Sun.IsShamsi(text))
        Assert.Equal(isStyle, Sun.IsShamsiStyle(text))
    End Sub

    <Theory>
    <InlineData("23:59", True, "23:59")>
    <InlineData("7:5", True, "07:05")>
    <InlineData("24:00", False, "24:00")>
    <InlineData("7", False, "---")>
    <InlineData("ab:30", False, "00:30")>
    Public Sub SunCalendarChecksAndFormatsTimes(text As String, isTime As Boolean, formatted As String)
        Assert.Equal(isTime, Sun.IsTime(text))
        ' By this data TimeFormat pads a valid time, returns "24:00" as given, gives "---" when
        ' there is no colon, and turns a non-numeric hour into 00.
        Assert.Equal(formatted, Sun.TimeFormat(text))
    End Sub

    <Fact>
    Public Sub SunCalendarSplitsDatesAndTimes()
        Assert.Equal("1405", Sun.ShamsiYear("1405/09/24"))
        Assert.Equal("09", Sun.ShamsiMonth("1405/09/24"))
        Assert.Equal("24", Sun.ShamsiDay("1405/09/24"))
        ' The fixed-position splitters need the padded layout and give "" for 1405/9/24, while
        ' ShamsiSplit reads the unpadded slash form but gives "-1" for dashes.
        Assert.Equal("", Sun.ShamsiDay("1405/9/24"))
        Assert.Equal("9", Sun.ShamsiSplit("1405/9/24", Sun.ShSplit.Month))
        Assert.Equal("-1", Sun.ShamsiSplit("1405-9-24", Sun.ShSplit.Month))
        Assert.Equal("5", Sun.TimeSplit("7:5", Sun.ShSplitTime.Minute))
    End Sub

    <Fact>
    Public Sub SunCalendarNamesMonthsAndWeekdays()
        Assert.Equal("آذر", Sun.ShamsiMonthName("1405/09/24"))
        ' 9L picks the overload that takes a Long month number rather than a date text.
        Assert.Equal("آذر", Sun.ShamsiMonthName(9L))
        Assert.Equal("سه شنبه", Sun.ShamsiWeekDay("1405/09/24"))
        ' 1405/10/01 is seven days after 1405/09/24, so it is a Tuesday too, as is 1405/10/15,
        ' which is Tuesday's 4 in Saturday-first numbering.
        Assert.Equal("سه شنبه", Sun.FirstDayNameOfMonth("1405/10/15"))
        Assert.Equal(4, Sun.ShamsiWeekDay_number("1405/10/15"))
        Assert.Equal(WeekDayNumber(Date.Today), Sun.ShamsiCurrentWeekDay())
        ' The long date is weekday, two spaces, unpadded day, month name and year.
        Assert.Equal("سه شنبه  24 آذر 1405", Sun.ShamsiForamt("1405/09/24", Sun.DateFormat.LongDate))
    End Sub

    <Fact>
    Public Sub SunCalendarConvertsMiladiAndShamsi()
        Assert.Equal("1405/09/24", Sun.Miladi2Shamsi("2026/12/15"))
        Assert.Equal("سه شنبه  24 آذر 1405", Sun.Miladi2ShamsiLong("2026/12/15"))
        ' Shamsi2Miladi returns text that CDate parses, and "" for the unpadded layout.
        Assert.Equal(New Date(2026, 12, 15), CDate(Sun.Shamsi2Miladi("1405/09/24")))
        Assert.Equal("", Sun.Shamsi2Miladi("1405/9/24"))
        ' Shamsi2Day counts days from 1952/03/20, which is 1331/01/01, so this is the Gregorian
        ' day difference.
        Assert.Equal((New Date(2026, 12, 15) - New Date(1952, 3, 20)).Days, CInt(Sun.Shamsi2Day("1405/09/24")))
    End Sub

    <Fact>
    Public Sub SunCalendarAddsSubtractsAndCountsDays()
        ' 1403 is leap, so two days after 1403/12/29 pass Esfand 30 and reach 1404/01/01.
        Assert.Equal("1404/01/01", Sun.ShamsiIncrease("1403/12/29", 2))
        Assert.Equal("1403/12/29", Sun.ShamsiDecrease("1404/01/01", 2))
        ' ShamsiDiff returns the first date minus the second in days: all of 1403 is 366 days, all
        ' of 1404 365, hence -365 the other way.
        Assert.Equal(366L, Sun.ShamsiDiff("1404/01/01", "1403/01/01"))
        Assert.Equal(-365L, Sun.ShamsiDiff("1404/01/01", "1405/01/01"))
    End Sub

    <Fact>
    Public Sub SunCalendarFormatsAndRestylesDates()
        ' Restyling only pads month and day; the ShortDate format gives the same text.
        Assert.Equal("1403/07/01", Sun.ShamsiConvertStayle("1403/7/1"))
        Assert.Equal("1403/07/01", Sun.ShamsiForamt("1403/7/1", Sun.DateFormat.ShortDate))
    End Sub

    ' ----- SunCalendar.Now.Current: each property right on its own, whatever is read first -----

    <Theory>
    <InlineData("ShortDate")>
    <InlineData("LongDate")>
    <InlineData("TodayName")>
    <InlineData("MonthFirstDayName")>
    <InlineData("MonthFirstDayNum")>
    <InlineData("MonthLength")>
    <InlineData("MonthNameS")>
    <InlineData("DayOfYear")>
    <InlineData("DayOfWeek")>
    <InlineData("CurrentYear")>
    <InlineData("CurrentMonth")>
    <InlineData("CurrentDay")>
    Public Sub CurrentGivesTodayWhateverIsReadFirst(name As String)
        ' Clear the module's Year, Month and Day, as they are before anything has been read.
        For Each field In {"Year", "Month", "Day"}
            ' The module keeps Year, Month and Day in private shared fields; zeroing them by
            ' reflection before each case makes the named property the first read, so none can
            ' lean on another having filled them.
            GetType(Current).GetField(field, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, 0)
        Next
        Dim today = Date.Today
        ' The properties are Shared, so GetValue takes Nothing; CStr lets numbers and names be
        ' compared as text.
        Dim got = CStr(GetType(Current).GetProperty(name).GetValue(Nothing))
        Dim y = Pc.GetYear(today), m = Pc.GetMonth(today), d = Pc.GetDayOfMonth(today)
        ' Weekday number of the 1st of the current Shamsi month, used both as a number and to pick
        ' a name.
        Dim first = WeekDayNumber(Pc.ToDateTime(y, m, 1, 0, 0, 0, 0))
        Dim expected As New Dictionary(Of String, String) From {
            {"ShortDate", ToShamsi(today)}, {"TodayName", WeekDayNames(WeekDayNumber(today) - 1)},
            {"LongDate", EnumDayNames(WeekDayNumber(today) - 1) & "  " & d & " " & MonthNames(m - 1) & " " & y},
            {"MonthFirstDayName", EnumDayNames(first - 1)}, {"MonthFirstDayNum", CStr(first)},
            {"MonthLength", CStr(Pc.GetDaysInMonth(y, m))}, {"MonthNameS", MonthNames(m - 1)},
            {"DayOfYear", CStr(Pc.GetDayOfYear(today))}, {"DayOfWeek", CStr(WeekDayNumber(today))},
            {"CurrentYear", CStr(y)}, {"CurrentMonth", m.ToString("00")}, {"CurrentDay", d.ToString("00")}}
        Assert.Equal(expected(name), got)
    End Sub

    ' ----- Rules -----

    ' One leap-year rule everywhere: both IsKabiseh overloads, Calendar.IsKabiseh, IsShamsi and
    ' IsJalali on Esfand 30, and DaysInMonth of Esfand.
    <Theory>
    <InlineData(1331, False)>
    <InlineData(1333, True)>
    <InlineData(1370, True)>
    <InlineData(1397, False)>
    <InlineData(1399, True)>
    <InlineData(1403, True)>
    <InlineData(1404, False)>
    <InlineData(1405, False)>
    <InlineData(1407, False)>
    <InlineData(1408, True)>
    Public Sub LeapYearsFollowOneRule(year As Integer, leap As Boolean)
        ' The same year goes through the Integer overload, the date-text overload and the Calendar
        ' class; all must agree with PersianCalendar's leap years.
        Assert.Equal(leap, Sun.IsKabiseh(year))
        Assert.Equal(leap, Sun.IsKabiseh(year & "/01/01"))
        Assert.Equal(leap, New CALRIVIO.Date.Calendar().IsKabiseh(year & "/01/01"))
        Assert.Equal(leap, Sun.IsShamsi(year & "/12/30"))
        Assert.Equal(leap, New CALRIVIO.Date.Calendar().IsJalali(year & "/12/30"))
        ' Only Esfand's length depends on the leap year: 30 days in a leap year, 29 otherwise.
        Assert.Equal(If(leap, 30, 29), Sun.DaysInMonth(year, 12))
    End Sub

    <Theory>
    <InlineData(1, 31)>
    <InlineData(6, 31)>
    <InlineData(7, 30)>
    <InlineData(11, 30)>
    Public Sub MonthLengths(month As Integer, days As Integer)
        ' Months 1 to 6 have 31 days and 7 to 11 have 30, so a 31st is valid only in the first
        ' six.
        Assert.Equal(days, Sun.DaysInMonth(1405, month))
        Assert.True(Sun.IsShamsi("1405/" & month.ToString("00") & "/" & days))
        Assert.Equal(days = 31, Sun.IsShamsi("1405/" & month.ToString("00") & "/31"))
    End Sub

    ' Day counts far from 1331 (where a slip in the leap-day sum grows) and at year ends, in
    ' both directions.
    <Theory>
    <InlineData("1331/01/01")>
    <InlineData("1339/01/01")>
    <InlineData("1370/12/30")>
    <InlineData("1403/12/30")>
    <InlineData("1404/01/01")>
    <InlineData("1407/12/29")>
    <InlineData("1408/12/30")>
    <InlineData("1450/06/31")>
    Public Sub DayCountsAndTheirInverse(sh As String)
        Dim d = ToDate(sh)
        ' Days since 1952/03/20 (1331/01/01), worked out by .NET, is what both Shamsi2Day versions
        ' must return.
        Dim days = (d - New Date(1952, 3, 20)).Days
        Dim cal As New CALRIVIO.Date.Calendar()
        Assert.Equal(days, CInt(Sun.Shamsi2Day(sh)))
        Assert.Equal(days, CInt(cal.Shamsi2Day(sh)))
        ' The invariant culture keeps the Gregorian text in yyyy/MM/dd with slashes whatever the
        ' thread's culture is.
        Assert.Equal(sh, Sun.Miladi2Shamsi(d.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture)))
        Assert.Equal(d.ToString("yyyy/MM/dd", CultureInfo.InvariantCulture), cal.JalaliToGregorian(sh))
        ' 1000 days cross at least two year ends, so any wrong leap day in the adding shows here.
        Assert.Equal(ToShamsi(d.AddDays(1000)), Sun.ShamsiIncrease(sh, 1000))
        ' Going back 1000 days from a date within 1000 days of 1331/01/01 would fall before it
        ' (1331/01/01 itself has days = 0), so those dates skip the decrease.
        If days > 1000 Then Assert.Equal(ToShamsi(d.AddDays(-1000)), Sun.ShamsiDecrease(sh, 1000))
    End Sub

    <Theory>
    <InlineData("1331/01/01")>
    <InlineData("1381/01/01")>
    <InlineData("1403/12/30")>
    <InlineData("1405/09/24")>
    <InlineData("1408/07/01")>
    <InlineData("1408/12/30")>
    Public Sub WeekdayOfADate(sh As String)
        Dim n = WeekDayNumber(ToDate(sh))
        Assert.Equal(WeekDayNames(n - 1), Sun.ShamsiWeekDay(sh))
        Assert.StartsWith(EnumDayNames(n - 1) & "  ", Sun.ShamsiForamt(sh, Sun.DateFormat.LongDate))
        ' Substring(0, 8) keeps "yyyy/MM/", so adding "01" gives the first of the same month; this
        ' needs the padded input used in the data.
        Dim first = WeekDayNumber(ToDate(sh.Substring(0, 8) & "01"))
        Assert.Equal(n, Sun.ShamsiWeekDay_number(sh))
        Assert.Equal(EnumDayNames(first - 1), Sun.FirstDayNameOfMonth(sh))
    End Sub
End Class
