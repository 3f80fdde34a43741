Imports System.Globalization
Imports System.Reflection
Imports CALRIVIO.Date
Imports Xunit
Imports Style = CALRIVIO.Date.MonthViewCalLittle.CalendarStyle
Imports WeekDay = CALRIVIO.Date.MonthViewCalLittle.WeekDayGregorian

' MonthViewCalLittle (001_CALRIVIODate), driven through its own handlers. Expected dates come from
' GregorianCalendar, PersianCalendar and HijriCalendar; cells DM1 to DM42 run Saturday first.
Public Class MonthViewCalLittleTests
    Private Shared Function FirstOf(k As Globalization.Calendar, ym As String) As Date
        Return k.ToDateTime(CInt(ym.Substring(0, 4)), CInt(ym.Substring(5, 2)), 1, 0, 0, 0, 0)
    End Function

    ' The control opens at the month of its SelectedDate when it loads.
    Private Shared Function Open(style As Style, ym As String, Optional setUp As Action(Of MonthViewCalLittle) = Nothing) As MonthViewCalLittle
        Dim c As New MonthViewCalLittle With {.CalenderType = style}
        If setUp IsNot Nothing Then setUp(c)
        c.SelectedDate = ym & "/01"
        GetType(UserControl).GetMethod("OnLoad", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
        Return c
    End Function

    ' Every cell with a day carries its own date as Tag, neighbour days included; an empty cell
    ' carries none.
    Private Shared Sub AssertCellsAreTheirDates(c As MonthViewCalLittle, style As Style, ym As String, firstCell As Integer)
        Dim k = Calendars(style), first = FirstOf(k, ym)
        For Each b In Cells(c)
            Dim d = first.AddDays(CInt(b.Name.Substring(2)) - firstCell)
            If b.Text = "" Then
                Assert.Null(b.Tag)
            Else
                Assert.Equal(TagOf(k, d), CStr(b.Tag))
                Assert.Equal(k.GetDayOfMonth(d), CInt(b.Text))
            End If
        Next
    End Sub

    ' ----- one test per job -----

    <Theory>
    <InlineData(Style.Gregorian, "2026/12", 4, "Tuesday")>
    <InlineData(Style.Jalali, "1405/09", 2, "یکشنبه")>
    <InlineData(Style.Hijri, "1448/12", 7, "الْجُمْعَة")>
    Public Sub GridShowsTheMonthUnderItsWeekdayWithHolidaysAndNeighbourDays(style As Style, ym As String, firstCell As Integer, header As String)
        ' 1448/12 has 29 days in HijriCalendar and 30 in ar-SA's Um al-Qura calendar.
        Dim c = Open(style, ym, Sub(x)
                                    x.LastMonthDayColor = Color.Gray
                                    x.NextMonthDaysColor = Color.Silver
                                End Sub)
        AssertCellsAreTheirDates(c, style, ym, firstCell)
        Assert.Equal("01", Btn(c, "DM" & firstCell).Text)
        Assert.Equal(header, Btn(c, "D" & firstCell).Text)
        Assert.All(Cells(c), Sub(b) Assert.NotEqual("", b.Text))
        Assert.Equal(Color.Gray, Btn(c, "DM1").ForeColor)
        Assert.Equal(Color.Silver, Btn(c, "DM42").ForeColor)
        ' Sunday, the default first holiday, is column 2 of a Saturday-first week.
        Assert.Equal(Color.Red, Btn(c, "DM16").ForeColor)
        Assert.NotEqual(Color.Red, Btn(c, "DM17").ForeColor)
    End Sub

    <Fact>
    Public Sub NavigationStepsMonthsDrillsUpAndDownAndReturnsToToday()
        Dim c = Open(Style.Gregorian, "2026/12")
        Dim title = Btn(c, "DMonth")
        Click(c, "DNextMonth")
        Assert.Equal("January   (2027/01)", title.Text)
        AssertCellsAreTheirDates(c, Style.Gregorian, "2027/01", 7)
        Click(c, "DPrevMonth")
        Assert.Equal("December   (2026/12)", title.Text)

        Click(c, "DMonth")
        Assert.Equal("2026", Btn(c, "btnT").Text)
        Click(c, "btnT")
        Assert.Equal("2020 - 2029", Btn(c, "btnT").Text)
        Click(c, "btnT")
        Assert.Equal("2000 - 2099", Btn(c, "btnT").Text)
        Click(c, "M5")
        Assert.Equal("2030 - 2039", Btn(c, "btnT").Text)
        Click(c, "M3")
        Assert.Equal("March", Btn(c, "M3").Text)
        Click(c, "M3")
        Assert.Equal(MonthViewCalLittle.ViewMode.Month, c.CalendarViewMode)
        Assert.Equal("March   (2031/03)", title.Text)

        Click(c, "DMonth")
        Click(c, "btnToday")
        Assert.Equal(MonthViewCalLittle.ViewMode.Month, c.CalendarViewMode)
        Assert.EndsWith("(" & Date.Today.ToString("yyyy/MM", CultureInfo.InvariantCulture) & ")", title.Text)
        Assert.Contains(Cells(c), Function(b) CStr(b.Tag) = CStr(Btn(c, "DToday").Tag))
    End Sub

    <Theory>
    <InlineData(Style.Gregorian, "2026/12")>
    <InlineData(Style.Jalali, "1405/02")>
    <InlineData(Style.Hijri, "1448/12")>
    Public Sub ClickingADaySelectsItAndRaisesDayClick(style As Style, ym As String)
        ' The month's last day: 1405/02/31 is no Gregorian date.
        Dim c = Open(style, ym)
        Dim clicked As Object = Nothing
        AddHandler c.DayClick, Sub(s, e) clicked = s
        Dim last = Cells(c).Last(Function(b) CStr(b.Tag).StartsWith(ym))
        Click(c, last.Name)
        Assert.Same(last, clicked)
        Assert.Equal(CStr(last.Tag), c.SelectedDate)
        ' Redrawn (as on a right-to-left change), the grid shows the selected day's month.
        c.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Assert.EndsWith("(" & ym & ")", Btn(c, "DMonth").Text)
        Click(c, "DToday")
        Assert.Equal(CStr(Btn(c, "DToday").Tag), c.SelectedDate)
    End Sub

    ' ----- rules -----

    ' The header above each column names the weekday of that column's days, whatever the week's
    ' first day; the holiday column follows the week start too.
    <Theory>
    <InlineData(WeekDay.Saturday)>
    <InlineData(WeekDay.Sunday)>
    <InlineData(WeekDay.Monday)>
    <InlineData(WeekDay.Tuesday)>
    <InlineData(WeekDay.Wednesday)>
    <InlineData(WeekDay.Thursday)>
    <InlineData(WeekDay.Friday)>
    Public Sub HeadersFollowTheWeekStart(start As WeekDay)
        Dim c = Open(Style.Gregorian, "2026/12", Sub(x)
                                                     x.WeekStartDay = start
                                                     x.FirstHoliday = WeekDay.Friday
                                                 End Sub)
        Assert.Equal(start.ToString(), Btn(c, "D1").Text)
        For col = 1 To 7
            Dim d = Date.ParseExact(CStr(Btn(c, "DM" & col + 7).Tag), "yyyy/MM/dd", CultureInfo.InvariantCulture)
            Assert.Equal(d.DayOfWeek.ToString(), Btn(c, "D" & col).Text)
            Assert.Equal(d.DayOfWeek = DayOfWeek.Friday, Btn(c, "DM" & col + 7).ForeColor = Color.Red)
        Next
    End Sub

    ' Headers take DayViewType's language (Local: the calendar's own) and TitleType's length.
    <Theory>
    <InlineData(MonthViewCalLittle.DayType.Local, MonthViewCalLittle.TitleMode.Brief, "Su")>
    <InlineData(MonthViewCalLittle.DayType.Jalali, MonthViewCalLittle.TitleMode.Brief, "ی")>
    <InlineData(MonthViewCalLittle.DayType.Hijri, MonthViewCalLittle.TitleMode.Full, "الأَحَد")>
    Public Sub HeadersTakeTheDayViewTypeAndTitleType(kind As MonthViewCalLittle.DayType, mode As MonthViewCalLittle.TitleMode, sunday As String)
        Dim c = Open(Style.Gregorian, "2026/12", Sub(x)
                                                     x.WeekStartDay = WeekDay.Sunday
                                                     x.DayViewType = kind
                                                     x.TitleType = mode
                                                 End Sub)
        Assert.Equal(sunday, Btn(c, "D1").Text)
    End Sub

    ' Switching the calendar re-lays the grid at today's month in that calendar, with today marked,
    ' and the headers in its language; the Hijri correction moves today and the grid alike.
    <Fact>
    Public Sub CalendarSwitchingRelaysTheGridAtToday()
        Dim c As New MonthViewCalLittle
        For Each s In {Style.Jalali, Style.Hijri, Style.Gregorian}
            c.CalenderType = s
            Dim today = TagOf(Calendars(s), Date.Today)
            Assert.Equal(today, CStr(Btn(c, "DToday").Tag))
            Assert.EndsWith("(" & today.Substring(0, 7) & ")", Btn(c, "DMonth").Text)
            Assert.Equal(GlassButton.MB_ShowBase.Yes, Cells(c).Single(Function(b) CStr(b.Tag) = today).ShowBase)
            Dim first = FirstOf(Calendars(s), today.Substring(0, 7))
            AssertCellsAreTheirDates(c, s, today.Substring(0, 7), (CInt(first.DayOfWeek) + 1) Mod 7 + 1)
        Next
        Assert.Equal({"شنبه", "السَّبْتْ", "Saturday"}, {Style.Jalali, Style.Hijri, Style.Gregorian}.Select(Function(s)
                                                                                                      c.CalenderType = s
                                                                                                      Return Btn(c, "D1").Text
                                                                                                  End Function))
        c.CalenderType = Style.Hijri
        c.HijriCorrection = 1
        Dim shifted = TagOf(Calendars(Style.Hijri), Date.Today.AddDays(1))
        Assert.Equal(shifted, CStr(Btn(c, "DToday").Tag))
        Dim firstShifted = FirstOf(Calendars(Style.Hijri), shifted.Substring(0, 7)).AddDays(-1)
        Assert.Equal("01", Btn(c, "DM" & (CInt(firstShifted.DayOfWeek) + 1) Mod 7 + 1).Text)
    End Sub

    ' Neighbour-month cells carry their own dates across a year's end, whether or not the other
    ' neighbour is shown; hidden neighbour cells stay empty and carry no date.
    <Theory>
    <InlineData(Style.Gregorian, "2026/12", False, True)>
    <InlineData(Style.Jalali, "1403/12", False, True)>
    <InlineData(Style.Hijri, "1448/12", True, False)>
    Public Sub NeighbourCellsCarryTheirOwnDates(style As Style, ym As String, showPrev As Boolean, showNext As Boolean)
        Dim c = Open(style, ym, Sub(x)
                                    x.ShowPrevMonth = showPrev
                                    x.ShowNextMonth = showNext
                                End Sub)
        Dim first = FirstOf(Calendars(style), ym)
        Dim firstCell = (CInt(first.DayOfWeek) + 1) Mod 7 + 1
        AssertCellsAreTheirDates(c, style, ym, firstCell)
        Assert.Equal(showPrev, Btn(c, "DM1").Text <> "")
        Assert.Equal(showNext, Btn(c, "DM42").Text <> "")
    End Sub
End Class
