Imports System.Globalization
Imports System.Reflection
Imports CALRIVIO.Date
Imports Xunit

' Picker and frmPicker (001_CALRIVIODate) driven through their own click handlers, and DatePicker's
' settings. Expected dates come from .NET's calendars: CalendarStyle 0 Gregorian, 1 Hijri, 2 Jalali.
Public Class PickerTests
    Private Shared Function Make(kind As String) As Object
        If kind = "Picker" Then Return New Picker
        Return Activator.CreateInstance(GetType(Picker).Assembly.GetType("CALRIVIO.Date.frmPicker"), True)
    End Function

    Private Shared Function Host(c As Control) As Form
        Dim f As Form = If(TryCast(c, Form), New Form)
        If f IsNot c Then f.Controls.Add(c)
        f.Show()
        Return f
    End Function

    ' The month view's way to a month: month title, year typed in the year title, month cell.
    Private Shared Sub ShowMonth(c As Control, year As Integer, month As Integer)
        Click(c, "DMonth")
        Btn(c, "btnT").Text = CStr(year)
        Click(c, "M" & month)
    End Sub

    ' ----- one test per job -----

    ' An untouched Picker shows a month; week start, brief titles, holiday and
    ' neighbour-month colours reach the grid.
    <Fact>
    Public Sub GridShowsItsOptions()
        Dim p As New Picker
        Using f = Host(p)
            p.WeekStartDay = Picker.WeekDayGregorian.Monday
            p.TitleType = Picker.TitleMode.Brief
            p.DayViewType = Picker.DayType.Local
            p.FirstHoliday = Picker.WeekDayGregorian.Sunday
            p.LastMonthDayColor = Color.Gray
            ShowMonth(p, 2026, 12)
            Assert.Equal({"Mo", "Tu", "We", "Th", "Fr", "Sa", "Su"}, Enumerable.Range(1, 7).Select(Function(i) p.Controls.Find("D" & i, True)(0).Text))
            Dim cs = Cells(p)
            Assert.Equal("30", cs(0).Text) : Assert.Equal(Color.Gray, cs(0).ForeColor)
            Assert.Equal("01", cs(1).Text) : Assert.Equal("2026/12/01", CStr(cs(1).Tag))
            Assert.All(Enumerable.Range(0, 6), Sub(r) Assert.Equal(Color.Red, cs(6 + r * 7).ForeColor))
        End Using
    End Sub

    ' Next/prev month across the year's end, drill up by the title and down by the cells,
    ' and the today button brings the current month back.
    <Theory>
    <InlineData("Picker")>
    <InlineData("frmPicker")>
    Public Sub NavigationMovesMonthsAndDrillsUpAndDown(kind As String)
        Dim c As Control = Make(kind)
        Using f = Host(c)
            ShowMonth(c, 2026, 12)
            Click(c, "DNextMonth")
            Assert.EndsWith("(2027/01)", Btn(c, "DMonth").Text)
            Click(c, "DPrevMonth") : Click(c, "DPrevMonth")
            Assert.EndsWith("(2026/11)", Btn(c, "DMonth").Text)
            Click(c, "DMonth") : Click(c, "btnT")
            Assert.Equal("2020 - 2029", Btn(c, "btnT").Text)
            Click(c, "btnT")
            Assert.Equal("2000 - 2099", Btn(c, "btnT").Text)
            Click(c, "M5")
            Assert.Equal("2030 - 2039", Btn(c, "btnT").Text)
            Click(c, "M3")
            Assert.Equal("2031", Btn(c, "btnT").Text)
            Click(c, "M2")
            Assert.EndsWith("(2031/02)", Btn(c, "DMonth").Text)
            Click(c, "btnToday")
            Assert.EndsWith(Date.Today.ToString("(yyyy/MM)", CultureInfo.InvariantCulture), Btn(c, "DMonth").Text)
        End Using
    End Sub

    ' A day clicked in any calendar becomes SelectedDate and raises DayClick; frmPicker closes.
    <Theory>
    <InlineData("Picker", 2)>
    <InlineData("frmPicker", 1)>
    Public Sub ClickingADaySelectsIt(kind As String, calendar As Integer)
        Dim c As Object = Make(kind)
        c.CalenderType = calendar
        Dim clicked As Object = Nothing
        Dim handler As EventHandler = Sub(s, e) clicked = s
        Dim ev = c.GetType().GetEvent("DayClick")
        ev.AddEventHandler(c, [Delegate].CreateDelegate(ev.EventHandlerType, handler.Target, handler.Method))
        Using f = Host(c)
            Dim day = Btn(c, "DM20"), tag = CStr(day.Tag)
            Click(c, "DM20")
            Assert.Same(day, clicked)
            Assert.Equal(tag, c.SelectedDate)
            If kind = "frmPicker" Then Assert.False(f.Visible)
        End Using
    End Sub

    ' DatePicker hands its settings and a 10-character text to the popup, and right to
    ' left docks its button on the left.
    <Theory>
    <InlineData(DatePicker.CalendarStyle.Jalali, 0, "1405/09/24")>
    <InlineData(DatePicker.CalendarStyle.Hijri, 1, "1448/07/06")>
    Public Sub DatePickerSettingsReachThePopup(mode As DatePicker.CalendarStyle, correction As Integer, text As String)
        Dim dp As New DatePicker With {.WeekStartDay = DatePicker.WeekDayGregorian.Sunday, .FirstHoliday = DatePicker.WeekDayGregorian.Friday,
            .SecondHoliday = DatePicker.WeekDayGregorian.None, .CalendarMode = mode, .TempProperty = correction, .Text = text}
        Using f As New Form
            f.Controls.Add(dp)
            f.Show()
            dp.RightToLeft = RightToLeft.Yes
            Assert.Equal(DockStyle.Left, dp.Btn.Dock)
            dp.Btn.PerformClick()
            Dim p = CType(GetType(DatePicker).GetField("_picker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dp), Picker)
            Assert.Equal(Picker.WeekDayGregorian.Sunday, p.WeekStartDay)
            Assert.Equal(Picker.WeekDayGregorian.Friday, p.FirstHoliday)
            Assert.Equal(Picker.WeekDayGregorian.None, p.SecondHoliday)
            Assert.Equal(CInt(mode), CInt(p.CalenderType))
            Assert.Equal(correction, p.HijriCorrection)
            Assert.EndsWith("(" & text.Substring(0, 7) & ")", Btn(p, "DMonth").Text)
            Assert.NotNull(Cells(p).Single(Function(b) CStr(b.Tag) = text).Image)
            Assert.Equal(Color.Red, Cells(p)(5).ForeColor)
            p.Parent.Hide()
        End Using
    End Sub

    ' ----- the rules the jobs rest on -----

    ' Column of the 1st for each week start, month lengths and leap years, and every cell's Tag:
    ' the 42 cells hold 42 days in a row from the week start, neighbour months included; cells
    ' left blank when neighbour days are hidden carry no date.
    <Theory>
    <InlineData("Picker", 0, 2026, 12, 1, 4, 31, True)>
    <InlineData("frmPicker", 0, 2026, 12, 1, 4, 31, False)>
    <InlineData("Picker", 0, 2026, 12, 5, 7, 31, False)>
    <InlineData("frmPicker", 0, 2026, 12, 7, 5, 31, True)>
    <InlineData("Picker", 0, 2024, 2, 2, 5, 29, True)>
    <InlineData("frmPicker", 0, 2100, 2, 3, 1, 28, True)>
    <InlineData("Picker", 2, 1405, 9, 1, 2, 30, True)>
    <InlineData("frmPicker", 2, 1405, 9, 1, 2, 30, True)>
    <InlineData("Picker", 2, 1403, 12, 2, 4, 30, False)>
    <InlineData("frmPicker", 2, 1404, 12, 7, 1, 29, True)>
    <InlineData("Picker", 1, 1448, 7, 1, 6, 30, True)>
    <InlineData("frmPicker", 1, 1448, 7, 1, 6, 30, False)>
    <InlineData("Picker", 1, 1446, 12, 2, 4, 29, True)>
    <InlineData("frmPicker", 1, 1445, 12, 1, 7, 30, True)>
    Public Sub GridPlacesTheMonthAndTagsEveryCell(kind As String, calendar As Integer, year As Integer, month As Integer, weekStart As Integer, column As Integer, length As Integer, showNeighbours As Boolean)
        Dim c As Object = Make(kind)
        c.CalenderType = calendar
        c.WeekStartDay = weekStart
        Using f = Host(c)
            c.ShowPrevMonth = showNeighbours
            c.ShowNextMonth = showNeighbours
            ShowMonth(c, year, month)
            Dim cs = Cells(c)
            Assert.Equal(String.Format("{0}/{1:00}/01", year, month), CStr(cs(column - 1).Tag))
            Assert.Equal(length.ToString("00"), cs(column + length - 2).Text)
            Dim first = ToDate(cs(column - 1).Tag, Calendars(calendar)).AddDays(1 - column)
            Assert.Equal((weekStart + 5) Mod 7, CInt(first.DayOfWeek))
            For i = 0 To 41
                If showNeighbours OrElse (i >= column - 1 AndAlso i < column - 1 + length) Then
                    Assert.Equal(first.AddDays(i), ToDate(cs(i).Tag, Calendars(calendar)))
                    Assert.Equal(Calendars(calendar).GetDayOfMonth(first.AddDays(i)), CInt(cs(i).Text))
                Else
                    Assert.Equal("", cs(i).Text) : Assert.Null(cs(i).Tag)
                End If
            Next
        End Using
    End Sub

    ' Switching the calendar shows today's month in it, today's cell in its weekday's column, with
    ' the Hijri correction moving the Hijri date.
    <Theory>
    <InlineData("Picker", 1, 1)>
    <InlineData("Picker", 2, 0)>
    <InlineData("frmPicker", 1, -1)>
    <InlineData("frmPicker", 2, 0)>
    Public Sub CalendarSwitchShowsTodayInItsColumn(kind As String, calendar As Integer, correction As Integer)
        Dim c As Object = Make(kind)
        Using f = Host(c)
            c.HijriCorrection = correction
            c.CalenderType = calendar
            Dim shown = If(calendar = 1, Date.Today.AddDays(correction), Date.Today)
            Dim today = TagOf(Calendars(calendar), shown)
            Assert.Equal(today, CStr(Btn(c, "DToday").Tag))
            Dim i = Array.FindIndex(Cells(c), Function(b) CStr(b.Tag) = today)
            Assert.Equal(Calendars(calendar).GetDayOfMonth(shown), CInt(Cells(c)(i).Text))
            Assert.Equal((CInt(Date.Today.DayOfWeek) + 1) Mod 7, i Mod 7)
        End Using
    End Sub
End Class
