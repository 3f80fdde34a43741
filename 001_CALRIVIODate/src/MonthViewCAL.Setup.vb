' Sets up a month-view calendar control that can show a Gregorian, Hijri or Jalali month. Fields
' hold en-US, ar-SA and fa-IR cultures, today's month and year in each calendar, and display
' options such as fonts, week start, holidays and a Hijri day offset. The constructor points the
' Hijri helpers at one calendar, builds the designer controls, then fills the weekday headers,
' fonts, today's caption and the current view, in that order. SetDayLabels passes a rotated
' weekday order to SetLabels, which gets the header text through ChangeCodeDay and DayName.
' CurMonth clears the day grid, finds the first weekday and the length of the month in the chosen
' calendar, hands both to MakeCal, then writes the month title.
Option Explicit On
Imports System.Globalization
Imports CALRIVIO.Date.SunCalendar
Imports System.ComponentModel
Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' en-US is used wherever digits and formats must be fixed Gregorian text, whatever the
    ''' machine's culture is, so that CInt and ParseExact read the same layout every time.
    ''' </summary>
    Dim enCul As CultureInfo = New CultureInfo("en-US")
    Dim arCul As CultureInfo = New CultureInfo("ar-SA")
    Dim faCul As CultureInfo = New CultureInfo("fa-IR")
    Dim faCal As PersianCalendar = New PersianCalendar
    Dim MonthDif As Integer = 0
    ''' <summary>
    ''' Formatting with "MM" and converting back gives the month as a number, so the third month
    ''' formats as "03" and becomes 3.
    ''' </summary>
    Dim CurrentMonthGr As Integer = CInt(Date.Now.ToString("MM", enCul.DateTimeFormat))
    ''' <summary>
    ''' Formatting through ar-SA yields a month in that culture's Hijri-based calendar, not a
    ''' Gregorian month.
    ''' </summary>
    Dim CurrentMonthHj As Integer = CInt(Date.Now.AddDays(_HijriCorrection).ToString("MM", arCul.DateTimeFormat))
    ''' <summary>
    ''' PersianCalendar returns the Jalali month directly, with no string round trip.
    ''' </summary>
    Dim CurrentMonthJa As Integer = faCal.GetMonth(Date.Now)
    Dim CurrentYearGr As Integer = CInt(Date.Now.AddDays(_HijriCorrection).ToString("yyyy", enCul.DateTimeFormat))
    Dim CurrentYearHj As Integer = CInt(Date.Now.ToString("yyyy", arCul.DateTimeFormat))
    Dim CurrentYearJa As Integer = faCal.GetYear(Date.Now)

    Private _TitleType As TitleMode = TitleMode.Full
    Private _TitleFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _SubtitleFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _DaysFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _PrevMonthDaysFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _NextMonthDaysFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _MonthNameFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _OptionsButtonFont As Font = New Font("Tahoma", 8.25, FontStyle.Regular)
    Private _HolidaysColor As Color = Color.Red


    Private _CalendarType As CalendarStyle = CalendarStyle.Gregorian
    Private _ShowPrevMonth As Boolean = True
    Private _ShowNextMonth As Boolean = True
    ''' <summary>
    ''' Saturday matches weekday code 1 in SetLabels, so the default header row needs no rotation.
    ''' </summary>
    Private _WeekStartDay As WeekDayGregorian = WeekDayGregorian.Saturday
    ''' <summary>
    ''' Local means the header names follow CalenderType; any other value forces that naming scheme
    ''' whatever calendar is shown.
    ''' </summary>
    Private _DayViewType As DayType = DayType.Local
    Private _FirstHoliday As WeekDayGregorian = WeekDayGregorian.Sunday
    Private _SecondHoliday As WeekDayGregorian = WeekDayGregorian.None
    ''' <summary>
    ''' Number of days applied to the Hijri reckoning: it is passed to the Hijri today helpers and
    ''' subtracted from the first day in CurMonth.
    ''' </summary>
    Private _HijriCorrection As Integer = 0

    Public Sub New()
        ' One Hijri calendar throughout (grid, today, Tags, conversions): ar-SA's own is UmAlQura.
        Hijri.Dates.UseCalendar(arCul, New HijriCalendar)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' These calls must come after InitializeComponent, because they write to labels and tables
        ' that it creates.
        SetDayLabels()
        SetFonts()
        Today()
        [Now]() ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub SetDayLabels()
        Dim wfd As WeekDayGregorian = WeekStartDay
        ' Resolving Local here means DayName is only ever given Gregorian, Hijri or Jalali from
        ' this path, never Local.
        If DayViewType = DayType.Local Then
            If CalenderType = CalendarStyle.Gregorian Then
                SetLabels(DayType.Gregorian, wfd)
            ElseIf CalenderType = CalendarStyle.Hijri Then
                SetLabels(DayType.Hijri, wfd)
            Else
                SetLabels(DayType.Jalali, wfd)
            End If
        Else
            SetLabels(DayViewType, wfd)
        End If
    End Sub
    ''' <summary>
    ''' Weekday codes run 1 = Saturday through 7 = Friday. DayPos lists the code for each header
    ''' column, starting at the chosen week start and wrapping; a Monday start gives {3, 4, 5, 6, 7,
    ''' 1, 2}, so the first column is Monday and the last is Sunday.
    ''' </summary>
    Private Sub SetLabels(ByVal daytype As DayType, ByVal wfd As WeekDayGregorian)
        Dim DayPos(6) As Integer
        ' A value with no case here, such as None, leaves DayPos as seven zeros; DayName then
        ' returns Nothing for each, and the headers come out empty.
        Select Case wfd
            Case WeekDayGregorian.Saturday
                DayPos = {1, 2, 3, 4, 5, 6, 7}
            Case WeekDayGregorian.Sunday
                DayPos = {2, 3, 4, 5, 6, 7, 1}
            Case WeekDayGregorian.Monday
                DayPos = {3, 4, 5, 6, 7, 1, 2}
            Case WeekDayGregorian.Tuesday
                DayPos = {4, 5, 6, 7, 1, 2, 3}
            Case WeekDayGregorian.Wednesday
                DayPos = {5, 6, 7, 1, 2, 3, 4}
            Case WeekDayGregorian.Thursday
                DayPos = {6, 7, 1, 2, 3, 4, 5}
            Case WeekDayGregorian.Friday
                DayPos = {7, 1, 2, 3, 4, 5, 6}
        End Select
        ' Element 0 belongs to the leftmost header, so the array order is the column order.
        Dim DaysArray As String() = ChangeCodeDay(DayPos, daytype)
        D1.Text = DaysArray(0)
        D2.Text = DaysArray(1)
        D3.Text = DaysArray(2)
        D4.Text = DaysArray(3)
        D5.Text = DaysArray(4)
        D6.Text = DaysArray(5)
        D7.Text = DaysArray(6)
    End Sub
    ''' <summary>
    ''' Builds a seven-element array of names in column order by looking up each code in DayPos with
    ''' DayName; each branch makes the same call with the same daytype.
    ''' </summary>
    Private Function ChangeCodeDay(ByVal DayPos() As Integer, ByVal daytype As DayType) As String()
        Dim Days(6) As String
        If daytype = DayType.Gregorian Then
            For a = 0 To DayPos.Length - 1
                Days(a) = DayName(DayPos(a), daytype)
            Next
        ElseIf daytype = DayType.Hijri Then
            For a = 0 To DayPos.Length - 1
                Days(a) = DayName(DayPos(a), daytype)
            Next
        Else
            For a = 0 To DayPos.Length - 1
                Days(a) = DayName(DayPos(a), daytype)
            Next
        End If

        Return Days
    End Function
    ''' <summary>
    ''' Returns a full name in Full mode and a short form otherwise: two letters for Gregorian, one
    ''' letter for Hijri and Jalali.
    ''' </summary>
    Private Function DayName(ByVal DayNum As Integer, ByVal daytype As DayType) As String
        ' The Full mode shows enum member names as the label text, so renaming a weekday member
        ' changes what is displayed. For example, سهشنبه appears on screen as it is spelled.
        If TitleType = TitleMode.Full Then
            If daytype = DayType.Gregorian Then
                Select Case DayNum
                    Case 1
                        Return WeekDayGregorian.Saturday.ToString
                    Case 2
                        Return WeekDayGregorian.Sunday.ToString
                    Case 3
                        Return WeekDayGregorian.Monday.ToString
                    Case 4
                        Return WeekDayGregorian.Tuesday.ToString
                    Case 5
                        Return WeekDayGregorian.Wednesday.ToString
                    Case 6
                        Return WeekDayGregorian.Thursday.ToString
                    Case 7
                        Return WeekDayGregorian.Friday.ToString
                End Select
            ElseIf daytype = DayType.Hijri Then
                Select Case DayNum
                    Case 1
                        Return WeekdayHijri.السَّبْتْ.ToString
                    Case 2
                        Return WeekdayHijri.الأَحَد.ToString
                    Case 3
                        Return WeekdayHijri.الإِثْنَيْنْ.ToString
                    Case 4
                        Return WeekdayHijri.الثُّلاَثَاءْ.ToString
                    Case 5
                        Return WeekdayHijri.الأَرْبِعَاء.ToString
                    Case 6
                        Return WeekdayHijri.الْخَمِيْسْ.ToString
                    Case 7
                        Return WeekdayHijri.الْجُمْعَة.ToString
                End Select
            ElseIf daytype = DayType.Jalali Then
                Select Case DayNum
                    Case 1
                        Return WeekdayJalali.شنبه.ToString
                    Case 2
                        Return WeekdayJalali.یکشنبه.ToString
                    Case 3
                        Return WeekdayJalali.دوشنبه.ToString
                    Case 4
                        Return WeekdayJalali.سهشنبه.ToString
                    Case 5
                        Return WeekdayJalali.چهارشنبه.ToString
                    Case 6
                        Return WeekdayJalali.پنجشنبه.ToString
                    Case 7
                        Return WeekdayJalali.جمعه.ToString
                End Select
            Else
                Return Nothing
            End If
        Else
            If daytype = DayType.Gregorian Then
                Select Case DayNum
                    Case 1
                        Return "Sa"
                    Case 2
                        Return "Su"
                    Case 3
                        Return "Mo"
                    Case 4
                        Return "Tu"
                    Case 5
                        Return "We"
                    Case 6
                        Return "Th"
                    Case 7
                        Return "Fr"
                End Select
            ElseIf daytype = DayType.Hijri Then
                Select Case DayNum
                    Case 1
                        Return "س"
                    Case 2
                        Return "ح"
                    Case 3
                        Return "ن"
                    Case 4
                        Return "ث"
                    Case 5
                        Return "ر"
                    Case 6
                        Return "خ"
                    Case 7
                        Return "ج"
                End Select
            ElseIf daytype = DayType.Jalali Then
                Select Case DayNum
                    Case 1
                        Return "ش"
                    Case 2
                        Return "ی"
                    Case 3
                        Return "د"
                    Case 4
                        Return "س"
                    Case 5
                        Return "چ"
                    Case 6
                        Return "پ"
                    Case 7
                        Return "ج"
                End Select
            Else
                Return Nothing
            End If
        End If
        ' Reached when DayNum is outside 1 to 7, because no Select case returns.
        Return Nothing
    End Function
    ''' <summary>
    ''' DToday gets a readable caption in Text and a year/month/day string in Tag, both in the
    ''' calendar that is shown.
    ''' </summary>
    Private Sub Today()
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = DateTime.Now.ToString("dddd, MMMM dd, yyyy", enCul)
            ' The Tag uses en-US so it stays Gregorian with Latin digits even when the machine's
            ' culture uses another calendar.
            DToday.Tag = DateTime.Now.ToString("yyyy/MM/dd", enCul)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            ' The Hijri helpers take the day offset, so the caption and Tag agree with the
            ' corrected Hijri reckoning.
            DToday.Text = Hijri.Dates.HDateNowLong(_HijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_HijriCorrection)
        Else
            ' The date is rebuilt from its yyyy/MM/dd text. Positions 1, 6 and 9 hold year, month
            ' and day, and the rebuilt value is at midnight.
            Dim d As String = DateTime.Now.ToString("yyyy/MM/dd", enCul)
            Dim cal As GregorianCalendar = New GregorianCalendar
            Dim dt As Date = New Date(CInt(Mid(d, 1, 4)), CInt(Mid(d, 6, 2)), CInt(Mid(d, 9, 2)), cal)
            ' Zero-padded year/month/day text is the input that each Shamsi helper below is given.
            Dim jalaliDate As String = faCal.GetYear(dt) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
            DToday.Text = ShamsiWeekDay(jalaliDate) & " " & ShamsiDay(jalaliDate) & " " & ShamsiMonthName(jalaliDate) & " " & ShamsiYear(jalaliDate)
            DToday.Tag = faCal.GetYear(dt) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
        End If
        ' Today's view starts with btnSelected hidden and the first conversions column collapsed
        ' to zero width.
        Me.btnSelected.Visible = False
        Me.tblConversions.ColumnStyles(0).Width = 0
    End Sub
    ''' <summary>
    ''' Year and Month are numbered in the active calendar, so Hijri and Jalali values are not
    ''' Gregorian numbers.
    ''' </summary>
    Private Sub CurMonth(ByVal Year As Integer, ByVal Month As Integer)
        Dim FirstDayCode As Integer = -1
        Dim FirstDayName As String
        ' The grid holds 42 cells, 6 weeks of 7 days, named DM1 to DM42. They are all cleared
        ' first so no day numbers or dates from the previously shown month remain. A missing cell
        ' name makes the lookup return Nothing and the assignment fail.
        For d = 1 To 42
            tblDays.Controls.Item("DM" & d).Text = ""
            tblDays.Controls.Item("DM" & d).Tag = Nothing
        Next
        If CalenderType = CalendarStyle.Gregorian Then
            ' Month is padded to two digits so that the text fits the exact yyyy/MM/dd pattern.
            Dim d As Date = Date.ParseExact(Year & "/" & Format(Month, "00") & "/" & "01", "yyyy/MM/dd", enCul)
            ' The weekday name is taken in English, and that is the form passed to DayNumber.
            FirstDayName = d.ToString("dddd", enCul.DateTimeFormat)
            FirstDayCode = DayNumber(FirstDayName)
            Dim daysinmonth As Integer = Date.DaysInMonth(d.Year, d.Month)
            MakeCal(FirstDayCode, daysinmonth, d.Year, d.Month)
            ' Conversions is given the current moment, not the displayed month, so it does not
            ' change when the user pages through months.
            Conversions(Date.Now)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            Dim hijriCal As HijriCalendar = New HijriCalendar()
            Dim d As Date = New Date(Year, Month, 1, hijriCal)
            ' Moving the first day back by the offset shifts its weekday to match; with an offset
            ' of 1, the weekday read is the one before the calendar's own first day.
            Dim nd As Date = d.AddDays(-1 * _HijriCorrection)
            FirstDayName = nd.ToString("dddd", enCul)
            FirstDayCode = DayNumber(FirstDayName)
            ' The month length comes from the unshifted HijriCalendar, so only the starting
            ' weekday reflects the offset.
            Dim daysinmonth As Integer = hijriCal.GetDaysInMonth(Year, Month)
            MakeCal(FirstDayCode, daysinmonth, Year, Month)
            Conversions(Date.Now)
        Else
            ' Passing faCal makes Year, Month and 1 count as Jalali values, which the Date
            ' converts to the same Gregorian day.
            Dim ds As Date = New Date(Year, Month, 1, faCal)
            FirstDayName = ds.ToString("dddd", enCul)
            FirstDayCode = DayNumber(FirstDayName)
            ' The Jalali month length comes from SunCalendar, not from faCal.
            Dim daysinmonth As Integer = SunCalendar.DaysInMonth(Year, Month)
            MakeCal(FirstDayCode, daysinmonth, Year, Month)
            Conversions(Date.Now)
        End If

        ' Casting Month to the month enum gives its member name as the title. If no member has
        ' that value, ToString shows the number itself. The year and padded month follow in
        ' brackets, for example "   (Year/03)".
        If CalenderType = CalendarStyle.Gregorian Then
            Dim mt As GregorianMonth = Month
            DMonth.Text = mt.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        ElseIf CalenderType = CalendarStyle.Hijri Then
            Dim mt As HijriMonth = Month
            DMonth.Text = mt.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            ' Hijri and Jalali titles are laid out right to left, while Gregorian stays left to
            ' right.
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            Dim mt As JalaliMonth = Month
            DMonth.Text = mt.ToString & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If
    End Sub
End Class
