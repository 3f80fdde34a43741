Imports System.Globalization
Imports System.Reflection
Imports CALRIVIO.Date
Imports Xunit
Imports Style = CALRIVIO.Date.MonthViewCAL.CalendarStyle
Imports WeekDay = CALRIVIO.Date.MonthViewCAL.WeekDayGregorian

' MonthViewCAL (001_CALRIVIODate): grid, navigation, picking a day, the conversion strip. The
' control sits on a shown form and is driven by clicking its own buttons; a month is reached the
' way a user drills down to it (title -> year view -> month cell).
Public Class MonthViewCALTests
    ' Column (1-7) of a weekday for a week that starts on the given day.
    Private Shared Function Column(day As DayOfWeek, start As WeekDay) As Integer
        Return ((CInt(day) + 1) Mod 7 + 1 - start + 7) Mod 7 + 1
    End Function

    Private Shared Function Shown(Optional style As Style = Style.Gregorian, Optional setup As Action(Of MonthViewCAL) = Nothing) As MonthViewCAL
        Dim f As New Form
        Dim c As New MonthViewCAL
        f.Controls.Add(c)
        If setup IsNot Nothing Then setup(c)
        c.CalenderType = style
        f.Show()
        Return c
    End Function

    Private Shared Sub DrillTo(c As MonthViewCAL, year As Integer, month As Integer)
        Btn(c, "DMonth").PerformClick()
        Btn(c, "btnT").Text = CStr(year)
        Btn(c, "M" & month).PerformClick()
    End Sub

    Private Shared Sub Close(c As Control)
        c.FindForm().Dispose()
    End Sub

    ' ----- One test per job -----

    ' The 1st sits in its weekday's column under its header; every filled cell's Tag is its own
    ' date, so the cells run day by day, trailing cells included, with or without the previous
    ' month's days.
    <Theory>
    <InlineData(Style.Gregorian, 2026, 12, 4, "Tuesday", True)>
    <InlineData(Style.Gregorian, 2026, 12, 4, "Tuesday", False)>
    <InlineData(Style.Jalali, 1405, 9, 2, "یکشنبه", True)>
    <InlineData(Style.Jalali, 1405, 9, 2, "یکشنبه", False)>
    <InlineData(Style.Hijri, 1448, 7, 6, "الْخَمِيْسْ", False)>
    Public Sub GridPutsTheFirstUnderItsWeekdayAndTagsEveryCellWithItsDate(style As Style, year As Integer, month As Integer, firstCell As Integer, header As String, showPrev As Boolean)
        Dim c = Shown(style, Sub(m) m.ShowPrevMonth = showPrev)
        DrillTo(c, year, month)
        Dim grid = Cells(c)
        Dim first = ToDate(String.Format("{0}/{1}/01", year, month), Calendars(style))
        Assert.Equal("01", grid(firstCell - 1).Text)
        Assert.Equal(header, Btn(c, "D" & firstCell).Text)
        Assert.Equal(first.DayOfWeek, ToDate(grid(firstCell - 1).Tag, Calendars(style)).DayOfWeek)
        For i = If(showPrev, 0, firstCell - 1) To 41
            Assert.Equal(first.AddDays(i - firstCell + 1), ToDate(grid(i).Tag, Calendars(style)))
            Assert.Equal(CInt(CStr(grid(i).Tag).Substring(8)), CInt(grid(i).Text))
        Next
        ' Without the previous month's days the leading cells are blank, carry no date, pick nothing.
        Assert.All(grid.Take(firstCell - 1), Sub(b) Assert.Equal(showPrev, b.Text <> "" And b.Tag IsNot Nothing))
        grid(0).PerformClick()
        Assert.Equal(If(showPrev, grid(0).Tag, Nothing), c.SelectedDate)
        ' Sunday, the default first holiday, is column 2 of a Saturday week: all six rows.
        Assert.All(Enumerable.Range(0, 6), Sub(r) Assert.Equal(c.HolidaysColor, grid(1 + r * 7).ForeColor))
        Close(c)
    End Sub

    ' Next/previous month cross the year both ways; the title drills up month -> year -> decade
    ' -> century and the cells drill back down; either today button returns to the current month.
    <Theory>
    <InlineData(Style.Gregorian, 2026)>
    <InlineData(Style.Jalali, 1404)>
    <InlineData(Style.Hijri, 1447)>
    Public Sub NavigationStepsMonthsDrillsUpAndDownAndReturnsToToday(style As Style, year As Integer)
        Dim c = Shown(style)
        Dim title = Btn(c, "DMonth")
        DrillTo(c, year, 12)
        Btn(c, "GlassButton1").PerformClick()      ' the arrow beside DToday, after it
        Assert.EndsWith(String.Format("({0}/01)", year + 1), title.Text)
        Assert.Equal(String.Format("{0}/01/01", year + 1), Cells(c).First(Function(b) b.Text = "01").Tag)
        Btn(c, "GlassButton2").PerformClick()
        Assert.EndsWith(String.Format("({0}/12)", year), title.Text)

        Dim top = Btn(c, "btnT")
        title.PerformClick()
        Assert.Equal(MonthViewCAL.ViewMode.Year, c.CalendarViewMode)
        Assert.Equal(CStr(year), top.Text)
        top.PerformClick()
        Dim decade = year - year Mod 10
        Assert.Equal(String.Format("{0} - {1}", decade, decade + 9), top.Text)
        top.PerformClick()
        Dim century = year - year Mod 100
        Assert.Equal(MonthViewCAL.ViewMode.Century, c.CalendarViewMode)
        Assert.Equal(String.Format("{0} - {1}", century, century + 99), top.Text)
        Btn(c, "M3").PerformClick()                     ' century + 10 .. + 19
        Assert.Equal(String.Format("{0} - {1}", century + 10, century + 19), top.Text)
        Btn(c, "M2").PerformClick()                     ' century + 10
        Assert.Equal(CStr(century + 10), top.Text)
        Btn(c, "M5").PerformClick()
        Assert.Equal(MonthViewCAL.ViewMode.Month, c.CalendarViewMode)
        Assert.EndsWith(String.Format("({0}/05)", century + 10), title.Text)

        Dim today = TagOf(Calendars(style), Date.Today)
        For Each back In {"DToday", "btnToday"}
            DrillTo(c, century + 10, 5)
            If back = "btnToday" Then title.PerformClick()
            Btn(c, back).PerformClick()
            Assert.Equal(MonthViewCAL.ViewMode.Month, c.CalendarViewMode)
            Assert.EndsWith("(" & today.Substring(0, 7) & ")", title.Text)
            Assert.Contains(Cells(c), Function(b) CStr(b.Tag) = today AndAlso b.ShowBase = GlassButton.MB_ShowBase.AlphaHalfbase)
        Next
        Close(c)
    End Sub

    ' A click selects the cell's date and raises DayClick; Jalali and Hijri days that no Gregorian
    ' month has (02/30, 02/31, 01/30) are picked like any other and converted.
    <Theory>
    <InlineData(Style.Gregorian, "2026/02/28")>
    <InlineData(Style.Jalali, "1405/02/31")>
    <InlineData(Style.Jalali, "1405/06/30")>
    <InlineData(Style.Hijri, "1448/01/30")>
    Public Sub PickingADaySelectsItAndRaisesDayClick(style As Style, tag As String)
        Dim c = Shown(style)
        Dim clicked As Object = Nothing
        AddHandler c.DayClick, Sub(s, e) clicked = s
        DrillTo(c, CInt(tag.Substring(0, 4)), CInt(tag.Substring(5, 2)))
        Dim day = Cells(c).First(Function(b) CStr(b.Tag) = tag)
        day.PerformClick()
        Assert.Same(day, clicked)
        Assert.Equal(tag, c.SelectedDate)
        Assert.EndsWith(tag, Btn(c, "btnSelected").Text)
        Dim other = If(style = Style.Gregorian, Style.Jalali, Style.Gregorian)
        Assert.Contains("(" & TagOf(Calendars(other), ToDate(tag, Calendars(style))) & ")", Btn(c, If(other = Style.Jalali, "btnJalali", "btnGreg")).Text)
        Close(c)
    End Sub

    ' The strip shows the picked day in the two other calendars, Hijri by HijriCalendar.
    <Theory>
    <InlineData(Style.Gregorian, "2026/12/15")>
    <InlineData(Style.Jalali, "1405/09/24")>
    <InlineData(Style.Hijri, "1448/07/06")>
    Public Sub ConversionStripShowsTheDayInTheOtherCalendars(style As Style, tag As String)
        Dim c = Shown(style)
        DrillTo(c, CInt(tag.Substring(0, 4)), CInt(tag.Substring(5, 2)))
        Cells(c).First(Function(b) CStr(b.Tag) = tag).PerformClick()
        Dim dates As New Dictionary(Of String, String) From {{"btnGreg", "2026/12/15"}, {"btnJalali", "1405/09/24"}, {"btnHijri", "1448/07/06"}}
        For Each kv In dates.Where(Function(d) d.Value <> tag)
            Assert.True(Btn(c, kv.Key).Visible)
            Assert.Contains("(" & kv.Value & ")", Btn(c, kv.Key).Text)
        Next
        Assert.False(Btn(c, dates.First(Function(d) d.Value = tag).Key).Visible)
        If style <> Style.Hijri Then Assert.StartsWith(New CultureInfo("ar-EG").DateTimeFormat.GetDayName(DayOfWeek.Tuesday), Btn(c, "btnHijri").Text)
        Close(c)
    End Sub

    ' ShowConversions/ShowEvents start as shown and hide or show their rows; setting a value twice
    ' changes the size once.
    <Theory>
    <InlineData("ShowConversions", "tblConversions")>
    <InlineData("ShowEvents", "btnEvents")>
    Public Sub ShowConversionsAndShowEventsResizeOnce(prop As String, row As String)
        Dim c = Shown()
        Dim h = c.Height
        Dim part = c.Controls.Find(row, True)(0)
        Assert.True(CBool(CallByName(c, prop, CallType.Get)))
        For Each value In {False, False, True, True, False}
            CallByName(c, prop, CallType.Let, value)
            Assert.Equal(value, part.Visible)
            Assert.Equal(If(value, h, h - 50), c.Height)
        Next
        Close(c)
    End Sub

    ' ----- Rules the jobs rest on -----

    ' Each week start puts Tuesday 2026/12/01 in its own column, under its header, and colours
    ' the Sunday column whether it lies after the start or wraps to the row's end.
    <Theory>
    <InlineData(WeekDay.Saturday)>
    <InlineData(WeekDay.Sunday)>
    <InlineData(WeekDay.Monday)>
    <InlineData(WeekDay.Tuesday)>
    <InlineData(WeekDay.Wednesday)>
    <InlineData(WeekDay.Thursday)>
    <InlineData(WeekDay.Friday)>
    Public Sub WeekStartSetsTheColumnsHeadersAndHolidays(start As WeekDay)
        Dim c = Shown(Style.Gregorian, Sub(m) m.WeekStartDay = start)
        DrillTo(c, 2026, 12)
        Dim col = Column(DayOfWeek.Tuesday, start)
        Assert.Equal("2026/12/01", Btn(c, "DM" & col).Tag)
        Assert.Equal("Tuesday", Btn(c, "D" & col).Text)
        Dim sunday = Column(DayOfWeek.Sunday, start)
        Assert.All(Cells(c), Sub(b) Assert.Equal((CInt(b.Name.Substring(2)) - 1) Mod 7 + 1 = sunday, b.ForeColor = c.HolidaysColor))
        Close(c)
    End Sub

    ' DayViewType Local follows the calendar, any other forces its language; Brief gives the
    ' one- or two-letter forms.
    <Theory>
    <InlineData(Style.Gregorian, MonthViewCAL.DayType.Local, MonthViewCAL.TitleMode.Brief, "Sa")>
    <InlineData(Style.Gregorian, MonthViewCAL.DayType.Jalali, MonthViewCAL.TitleMode.Full, "شنبه")>
    <InlineData(Style.Jalali, MonthViewCAL.DayType.Hijri, MonthViewCAL.TitleMode.Brief, "س")>
    <InlineData(Style.Hijri, MonthViewCAL.DayType.Gregorian, MonthViewCAL.TitleMode.Full, "Saturday")>
    Public Sub DayHeadersFollowDayViewTypeAndTitleType(style As Style, dayType As MonthViewCAL.DayType, title As MonthViewCAL.TitleMode, first As String)
        Dim c = Shown(style, Sub(m)
                                 m.DayViewType = dayType
                                 m.TitleType = title
                             End Sub)
        Assert.Equal(first, Btn(c, "D1").Text)
        Close(c)
    End Sub

    ' Month lengths and leap years come from the shown calendar, Hijri by HijriCalendar (UmAlQura,
    ' ar-SA's own, gives 1447/12 29 days and 1448/02 30).
    <Theory>
    <InlineData(Style.Gregorian, 2024, 2, 29)>
    <InlineData(Style.Gregorian, 2025, 2, 28)>
    <InlineData(Style.Jalali, 1403, 12, 30)>
    <InlineData(Style.Jalali, 1404, 12, 29)>
    <InlineData(Style.Hijri, 1447, 12, 30)>
    <InlineData(Style.Hijri, 1448, 2, 29)>
    Public Sub MonthLengthFollowsTheCalendar(style As Style, year As Integer, month As Integer, days As Integer)
        Dim c = Shown(style)
        DrillTo(c, year, month)
        Dim prefix = String.Format("{0}/{1:00}/", year, month)
        Assert.Equal(days, Cells(c).Where(Function(b) CStr(b.Tag).StartsWith(prefix)).Count())
        Close(c)
    End Sub

    ' Switching the calendar shows today's month in it, today in its weekday's column, with the
    ' Hijri correction moving the Hijri date but not the weekday.
    <Theory>
    <InlineData(Style.Jalali, 0)>
    <InlineData(Style.Hijri, 0)>
    <InlineData(Style.Hijri, 1)>
    <InlineData(Style.Hijri, -2)>
    <InlineData(Style.Gregorian, 0)>
    Public Sub SwitchingCalendarShowsTodayInItsWeekdayColumn(style As Style, correction As Integer)
        Dim c = Shown(Style.Jalali, Sub(m) m.HijriCorrection = correction)
        c.CalenderType = style
        Dim today = TagOf(Calendars(style), Date.Today.AddDays(If(style = Style.Hijri, correction, 0)))
        Assert.Equal(today, Btn(c, "DToday").Tag)
        Dim cell = Cells(c).Single(Function(b) CStr(b.Tag) = today)
        Assert.Equal(GlassButton.MB_ShowBase.AlphaHalfbase, cell.ShowBase)
        Assert.Equal(Column(Date.Today.DayOfWeek, WeekDay.Saturday), (CInt(cell.Name.Substring(2)) - 1) Mod 7 + 1)
        Close(c)
    End Sub
End Class
