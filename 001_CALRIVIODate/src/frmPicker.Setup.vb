' Sets up a date-picker form that shows one month at a time in Gregorian, Hijri or Persian
' (Jalali) reckoning. The constructor fills the weekday header, the fonts and today's caption.
' SetDayLabels rotates seven weekday codes (1 = Saturday through 7 = Friday) so the week's start
' day comes first, then turns each code into a full or short name through ChangeCodeDay and
' DayName. CurMonth clears the 42-cell day grid, works out the first day's weekday and the month
' length in the active calendar, hands them to MakeCal, and then writes the month caption. The
' current-year and current-month fields are fixed once when the form is built, and
' _HijriCorrection shifts Hijri values by whole days.
Imports System.Globalization

Partial Friend Class frmPicker
    Inherits Form

    ' Variables to set up days for each calendar
    Private enCul As New CultureInfo("en-US")
    Private arCul As New CultureInfo("ar-SA")
    Private faCul As New CultureInfo("fa-IR")
    Private faCal As New PersianCalendar()
    Private hjCal As New HijriCalendar()

    Private MonthDif As Integer = 0

    ' Variables to hold current month numbers
    Dim CurrentMonthGr As Integer = CInt(DateTime.Now.ToString("MM", enCul.DateTimeFormat))
    ''' <summary>
    ''' The month number is read from HijriCalendar, the one calendar of the Hijri grid.
    ''' </summary>
    Dim CurrentMonthHj As Integer = hjCal.GetMonth(DateTime.Now.AddDays(_HijriCorrection))

    ''' <summary>
    ''' The Persian month is read from faCal without any day correction.
    ''' </summary>
    Dim CurrentMonthJa As Integer = faCal.GetMonth(DateTime.Now)

    ' Variables to hold Current Year in each calendar
    Dim CurrentYearGr As Integer = CInt(DateTime.Now.ToString("yyyy", enCul.DateTimeFormat))
    ''' <summary>
    ''' Fields initialise in declaration order, so _HijriCorrection, declared further down, still
    ''' holds 0 here; the Hijri month and year therefore come from the uncorrected date.
    ''' </summary>
    Dim CurrentYearHj As Integer = hjCal.GetYear(DateTime.Now.AddDays(_HijriCorrection))
    Dim CurrentYearJa As Integer = faCal.GetYear(DateTime.Now)

    ' Title mode, fonts and holiday color
    Private _TitleType As TitleMode = TitleMode.Full
    ''' <summary>
    ''' Each font field gets its own Font instance, all Tahoma 8.25 regular, so replacing one leaves
    ''' the others untouched.
    ''' </summary>
    Private _TitleFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _SubtitleFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _DaysFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _PrevMonthDaysFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _NextMonthDaysFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _MonthNameFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _OptionsButtonFont As Font = New Font("Tahoma", 8.25F, FontStyle.Regular)
    Private _HolidaysColor As Color = Color.Red

    ' Default calendar is Gregorian
    Private _CalendarType As CalendarStyle = CalendarStyle.Gregorian


    ' Show Other Month Days?
    Private _ShowPrevMonth As Boolean = True
    Private _ShowNextMonth As Boolean = True
    ' Default DayViw is Local
    Private _DayViewType As DayType = DayType.Local
    ' دو تعطيل هفتگي
    Private _FirstHoliday As WeekDayGregorian = WeekDayGregorian.Sunday
    ''' <summary>
    ''' With the second holiday set to None, Sunday is the only default weekly holiday.
    ''' </summary>
    Private _SecondHoliday As WeekDayGregorian = WeekDayGregorian.None
    ''' <summary>
    ''' Whole-day offset for Hijri dates: it is added to today when reading the Hijri month and
    ''' year, and subtracted before naming a month's first weekday in CurMonth.
    ''' </summary>
    Private _HijriCorrection As Integer = 0

    ''' <summary>
    ''' InitializeComponent must run first because the following calls write to controls it creates,
    ''' such as D1 to D7 and DToday.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetDayLabels()
        SetFonts()
        Today()
        Now()
    End Sub

    Private Sub SetDayLabels()
        Dim wfd As WeekDayGregorian = WeekStartDay
        ' In Local view the header follows the calendar in use (Gregorian, Hijri, otherwise
        ' Jalali); any other view forces its own naming, so a Hijri grid can show Gregorian
        ' weekday names.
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
    ''' Each case rotates the codes so the chosen start day is first: for Sunday, {2,3,4,5,6,7,1}
    ''' puts Sunday in D1 and Saturday in D7. If wfd matches none of the seven cases, DayOrder keeps
    ''' its seven zeros and every label receives Nothing.
    ''' </summary>
    Private Sub SetLabels(viewType As DayType, wfd As WeekDayGregorian)
        Dim DayOrder(6) As Integer
        Dim Names() As String
        Select Case wfd
            Case WeekDayGregorian.Saturday
                DayOrder = New Integer() {1, 2, 3, 4, 5, 6, 7}
            Case WeekDayGregorian.Sunday
                DayOrder = New Integer() {2, 3, 4, 5, 6, 7, 1}
            Case WeekDayGregorian.Monday
                DayOrder = New Integer() {3, 4, 5, 6, 7, 1, 2}
            Case WeekDayGregorian.Tuesday
                DayOrder = New Integer() {4, 5, 6, 7, 1, 2, 3}
            Case WeekDayGregorian.Wednesday
                DayOrder = New Integer() {5, 6, 7, 1, 2, 3, 4}
            Case WeekDayGregorian.Thursday
                DayOrder = New Integer() {6, 7, 1, 2, 3, 4, 5}
            Case WeekDayGregorian.Friday
                DayOrder = New Integer() {7, 1, 2, 3, 4, 5, 6}
        End Select
        Names = ChangeCodeDay(DayOrder, viewType)
        D1.Text = Names(0)
        D2.Text = Names(1)
        D3.Text = Names(2)
        D4.Text = Names(3)
        D5.Text = Names(4)
        D6.Text = Names(5)
        D7.Text = Names(6)
    End Sub

    ''' <summary>
    ''' All three branches run the same loop and differ only in the view passed on; Names has seven
    ''' slots, matching the seven codes SetLabels supplies.
    ''' </summary>
    Private Function ChangeCodeDay(DayPos() As Integer, viewType As DayType) As String()
        Dim Names(6) As String
        Dim iGr, iHj, iJa As Integer
        If viewType = DayType.Gregorian Then
            For iGr = 0 To DayPos.Length - 1
                Names(iGr) = DayName(DayPos(iGr), viewType)
            Next
        ElseIf viewType = DayType.Hijri Then
            For iHj = 0 To DayPos.Length - 1
                Names(iHj) = DayName(DayPos(iHj), viewType)
            Next
        Else
            For iJa = 0 To DayPos.Length - 1
                Names(iJa) = DayName(DayPos(iJa), viewType)
            Next
        End If
        Return Names
    End Function

    Private Function DayName(DayNum As Integer, viewType As DayType) As String
        ' In Full mode the label is the enum member's own identifier through ToString, so renaming
        ' a member changes the visible text; otherwise a short fixed abbreviation is returned.
        If TitleType = TitleMode.Full Then
            If viewType = DayType.Gregorian Then
                Select Case DayNum
                    Case 1
                        Return WeekDayGregorian.Saturday.ToString()
                    Case 2
                        Return WeekDayGregorian.Sunday.ToString()
                    Case 3
                        Return WeekDayGregorian.Monday.ToString()
                    Case 4
                        Return WeekDayGregorian.Tuesday.ToString()
                    Case 5
                        Return WeekDayGregorian.Wednesday.ToString()
                    Case 6
                        Return WeekDayGregorian.Thursday.ToString()
                    Case 7
                        Return WeekDayGregorian.Friday.ToString()
                End Select
            ElseIf viewType = DayType.Hijri Then
                Select Case DayNum
                    Case 1
                        Return WeekdayHijri.السَّبْتْ.ToString()
                    Case 2
                        Return WeekdayHijri.الأَحَد.ToString()
                    Case 3
                        Return WeekdayHijri.الإِثْنَيْنْ.ToString()
                    Case 4
                        Return WeekdayHijri.الثُّلاَثَاءْ.ToString()
                    Case 5
                        Return WeekdayHijri.الأَرْبِعَاء.ToString()
                    Case 6
                        Return WeekdayHijri.الْخَمِيْسْ.ToString()
                    Case 7
                        Return WeekdayHijri.الْجُمْعَة.ToString()
                End Select
            ElseIf viewType = DayType.Jalali Then
                Select Case DayNum
                    Case 1
                        Return WeekdayJalali.شنبه.ToString()
                    Case 2
                        Return WeekdayJalali.یکشنبه.ToString()
                    Case 3
                        Return WeekdayJalali.دوشنبه.ToString()
                    Case 4
                        Return WeekdayJalali.سه_شنبه.ToString()
                    Case 5
                        Return WeekdayJalali.چهارشنبه.ToString()
                    Case 6
                        Return WeekdayJalali.پنجشنبه.ToString()
                    Case 7
                        Return WeekdayJalali.جمعه.ToString()
                End Select
            End If
        Else
            If viewType = DayType.Gregorian Then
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
            ElseIf viewType = DayType.Hijri Then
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
            ElseIf viewType = DayType.Jalali Then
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
            End If
        End If
        ' Reached for a code outside 1 to 7 or for a view other than the three, which gives the
        ' label Nothing.
        Return Nothing
    End Function

    Private Sub Today()
        Dim ShamsiDate As String
        Dim gc As GregorianCalendar
        Dim GrToday As DateTime
        Dim GrText As String
        ' DToday.Text holds a readable date and DToday.Tag a yyyy/MM/dd string in the active
        ' calendar.
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = DateTime.Now.ToString("dddd, MMMM dd, yyyy", enCul)
            DToday.Tag = DateTime.Now.ToString("yyyy/MM/dd", enCul)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DToday.Text = Hijri.Dates.HDateNowLong(_HijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_HijriCorrection)
        Else
            ' Today is first written as en-US yyyy/MM/dd text and read back by position
            ' (characters 1 to 4 year, 6 to 7 month, 9 to 10 day) into a Gregorian DateTime,
            ' keeping the digits Latin for CInt.
            GrText = DateTime.Now.ToString("yyyy/MM/dd", enCul)
            gc = New GregorianCalendar()
            GrToday = New DateTime(CInt(Mid(GrText, 1, 4)), CInt(Mid(GrText, 6, 2)), CInt(Mid(GrText, 9, 2)), gc)
            ' The Persian parts are joined with month and day padded by Format "00", so month 7,
            ' day 5 becomes .../07/05; this string feeds the SunCalendar helpers, and the Tag is
            ' built the same way.
            ShamsiDate = faCal.GetYear(GrToday) & "/" & Format(faCal.GetMonth(GrToday), "00") & "/" & Format(faCal.GetDayOfMonth(GrToday), "00")
            DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(ShamsiDate) & " " & SunCalendar.SunCalendar.ShamsiDay(ShamsiDate) & " " & SunCalendar.SunCalendar.ShamsiMonthName(ShamsiDate) & " " & SunCalendar.SunCalendar.ShamsiYear(ShamsiDate)
            DToday.Tag = faCal.GetYear(GrToday) & "/" & Format(faCal.GetMonth(GrToday), "00") & "/" & Format(faCal.GetDayOfMonth(GrToday), "00")
        End If
    End Sub

    Private Sub CurMonth(Year As Integer, Month As Integer)
        Dim FirstDay As Integer = -1
        Dim GrMonth As GregorianMonth
        Dim HjMonth As HijriMonth
        Dim JaMonth As JalaliMonth
        Dim DaysGr As Integer
        Dim GrDate As DateTime
        Dim GrDayName As String
        Dim DaysHj As Integer
        Dim HjDate As DateTime
        Dim hc As HijriCalendar
        Dim HjDayName As String
        Dim DaysJa As Integer
        Dim JaDate As DateTime
        Dim JaDayName As String

        ' The grid has 42 cells, six rows of seven, named DM1 to DM42; each is emptied first so
        ' text and Tag from the previous month are cleared before MakeCal fills the new one.
        For i As Integer = 1 To 42
            tblDays.Controls("DM" & i).Text = ""
            tblDays.Controls("DM" & i).Tag = Nothing
        Next

        If CalenderType = CalendarStyle.Gregorian Then
            ' The string uses a two-digit month, so month 3 gives .../03/01, matching the exact
            ' yyyy/MM/dd pattern; the weekday is then named in English for DayNumber.
            GrDate = DateTime.ParseExact(Year & "/" & Format(Month, "00") & "/01", "yyyy/MM/dd", enCul)
            GrDayName = GrDate.ToString("dddd", enCul.DateTimeFormat)
            FirstDay = DayNumber(GrDayName)
            DaysGr = DateTime.DaysInMonth(GrDate.Year, GrDate.Month)
            MakeCal(FirstDay, DaysGr, GrDate.Year, GrDate.Month)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            ' A fresh HijriCalendar is used here rather than hjCal; building a DateTime with it
            ' converts Hijri year, month and day 1 to a DateTime, and values outside the
            ' calendar's supported range throw ArgumentOutOfRangeException.
            hc = New HijriCalendar()
            HjDate = New DateTime(Year, Month, 1, hc)
            ' The weekday is taken after shifting back by the correction, named in English for
            ' DayNumber.
            HjDayName = HjDate.AddDays(-1 * _HijriCorrection).ToString("dddd", enCul.DateTimeFormat)
            FirstDay = DayNumber(HjDayName)
            ' The month length comes from the same HijriCalendar, with no correction applied.
            DaysHj = hc.GetDaysInMonth(Year, Month)
            MakeCal(FirstDay, DaysHj, Year, Month)
        Else
            ' The Persian year and month are converted through PersianCalendar, and the
            ' weekday is named in English for DayNumber.
            JaDate = New DateTime(Year, Month, 1, faCal)
            JaDayName = JaDate.ToString("dddd", enCul.DateTimeFormat)
            FirstDay = DayNumber(JaDayName)
            ' The Persian month length comes from SunCalendar.SunCalendar.DaysInMonth rather than
            ' from faCal.
            DaysJa = SunCalendar.SunCalendar.DaysInMonth(Year, Month)
            MakeCal(FirstDay, DaysJa, Year, Month)
        End If

        ' Casting the month number to the calendar's month enum and calling ToString yields the
        ' member name; a number with no matching member prints as the number itself.
        If CalenderType = CalendarStyle.Gregorian Then
            GrMonth = CType(Month, GregorianMonth)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            HjMonth = CType(Month, HijriMonth)
        Else
            JaMonth = CType(Month, JalaliMonth)
        End If

        ' The caption is the name, three spaces, then (Year/MM); Gregorian stays left-to-right,
        ' while Hijri and Jalali captions switch DMonth to right-to-left.
        If CalenderType = CalendarStyle.Gregorian Then
            DMonth.Text = GrMonth.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DMonth.Text = HjMonth.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Else
            DMonth.Text = JaMonth.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        End If
    End Sub

End Class
