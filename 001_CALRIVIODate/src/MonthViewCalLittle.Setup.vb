' Builds the month grid of a calendar control that can show Gregorian, Hijri or Persian (Jalali)
' months. The constructor fills the weekday headers and writes today's date into DToday. When
' SelectedDate is set, it also parses that date's year and month, redraws that month with CurMonth
' and marks the cell whose Tag equals today's Tag. Header names flow from SetDayLabels, which
' picks a name set, through SetLabels, which orders seven day codes from the week's start day, to
' ChangeCodeDay and DayName, which turn codes into text. Hijri conversions shift by
' _hijriCorrection days: the offset is added when reading Hijri parts from a Gregorian date and
' subtracted when going back.
Imports System.Globalization

Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Every format and parse below passes en-US, so digits and weekday names keep the same form
    ''' whatever the thread culture is.
    ''' </summary>
    Private ReadOnly _enCul As New CultureInfo("en-US")
    Private ReadOnly _arCul As New CultureInfo("ar-SA")
    Private ReadOnly _faCul As New CultureInfo("fa-IR")
    Private ReadOnly _faCal As New PersianCalendar()
    Private ReadOnly _hjCal As New HijriCalendar()
    Private _monthDif As Integer = 0 'Difrence of Selected month and System current Month
    ''' <summary>
    ''' Formatting through en-US keeps these values Gregorian even when the thread culture uses
    ''' another calendar.
    ''' </summary>
    Private _currentMonthGr As Integer = CInt(DateTime.Now.ToString("MM", _enCul.DateTimeFormat))
    ''' <summary>
    ''' Today's Hijri month and year are read after shifting by _hijriCorrection days. Instance
    ''' field initializers run in declaration order, so these two read _hijriCorrection before its
    ''' own initializer further down has run.
    ''' </summary>
    Private _currentMonthHj As Integer = _hjCal.GetMonth(DateTime.Now.AddDays(_hijriCorrection))
    Private _currentMonthJa As Integer = _faCal.GetMonth(DateTime.Now)
    Private _currentYearGr As Integer = CInt(DateTime.Now.ToString("yyyy", _enCul.DateTimeFormat))
    Private _currentYearHj As Integer = _hjCal.GetYear(DateTime.Now.AddDays(_hijriCorrection))
    Private _currentYearJa As Integer = _faCal.GetYear(DateTime.Now)

    Private _titleType As TitleMode = TitleMode.Full

    Private _titleFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _subtitleFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _daysFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _prevMonthDaysFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _nextMonthDaysFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _monthNameFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _optionsButtonFont As New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
    Private _holidaysColor As System.Drawing.Color = System.Drawing.Color.Red
    Private _calendarType As CalendarStyle = CalendarStyle.Gregorian
    Private _showPrevMonth As Boolean = True
    Private _showNextMonth As Boolean = True
    Private _dayViewType As DayType = DayType.Local
    Private _firstHoliday As WeekDayGregorian = WeekDayGregorian.Sunday
    Private _secondHoliday As WeekDayGregorian = WeekDayGregorian.None
    ''' <summary>
    ''' Day offset for Hijri dates. It is added to a Gregorian date before Hijri parts are read, and
    ''' CurMonth subtracts it when turning a Hijri first-of-month back into a weekday.
    ''' </summary>
    Private _hijriCorrection As Integer = 0

    Public Sub New()
        ' Init Form Components
        InitializeComponent()
        ' Today must run before the highlight loop below, because that loop compares each cell's
        ' Tag against DToday.Tag.
        SetDayLabels()
        SetFonts()
        Today()
        ' With a selected date, only the year and month fields of the active calendar are
        ' replaced, and the grid is redrawn for that month.
        If SelectedDate <> "" Then

            If CalenderType = CalendarStyle.Gregorian Then
                ' Mid reads characters 1-4 as the year and 6-7 as the month, so SelectedDate must
                ' be laid out as yyyy/MM/...; for example, 1445/09/10 gives year 1445 and month 9.
                ' A shorter year or non-digit text makes CInt throw.
                _currentYearGr = CInt(Mid(SelectedDate, 1, 4))
                _currentMonthGr = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(_currentYearGr, _currentMonthGr)

            ElseIf CalenderType = CalendarStyle.Hijri Then
                _currentYearHj = CInt(Mid(SelectedDate, 1, 4))
                _currentMonthHj = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(_currentYearHj, _currentMonthHj)

            ElseIf CalenderType = CalendarStyle.Jalali Then
                _currentYearJa = CInt(Mid(SelectedDate, 1, 4))
                _currentMonthJa = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(_currentYearJa, _currentMonthJa)
            End If
            ' Walks all 42 day cells, DM1 to DM42, and gives each the today image or clears it.
            For i As Integer = 1 To 42
                Dim b As GlassButton
                b = DirectCast(Me.tblDays.Controls("DM" & i), GlassButton)
                b.ImageSize = New System.Drawing.Size(b.Width, b.Height)
                ' A cell is marked only when its Tag equals DToday.Tag, so the day tags written
                ' while building the grid need the same yyyy/MM/dd form that Today writes.
                If tblDays.Controls("DM" & i).Tag = DToday.Tag Then
                    b.ShowBase = GlassButton.MB_ShowBase.Hot_Only
                    b.Image = My.Resources.TodaysR
                Else
                    b.ShowBase = GlassButton.MB_ShowBase.No_Show
                    b.Image = Nothing
                End If
            Next
        Else
            ' Without a selected date, Now() takes over and the highlight loop above is not run.
            Me.Now()
        End If
    End Sub
#Region "FirstDay"

    Private Sub SetDayLabels()
        ' WeekStartDay decides which weekday fills the first header column.
        Dim FirstDay As WeekDayGregorian = WeekStartDay

        ' Local makes the header language follow the calendar. Any other DayViewType is used as
        ' is, so a Jalali grid can carry Gregorian (English) headers.
        If DayViewType = DayType.Local Then
            If CalenderType = CalendarStyle.Gregorian Then
                SetLabels(DayType.Gregorian, FirstDay)
            ElseIf CalenderType = CalendarStyle.Hijri Then
                SetLabels(DayType.Hijri, FirstDay)
            Else
                SetLabels(DayType.Jalali, FirstDay)
            End If
        Else
            SetLabels(DayViewType, FirstDay)
        End If
    End Sub

    ''' <summary>
    ''' Each case rotates the codes 1 to 7 so that D1 to D7 follow display order. Monday, for
    ''' example, gives {3,4,5,6,7,1,2}. The codes are those DayName takes, where 1 is Saturday. An
    ''' unlisted value, such as None, leaves seven zeros, and DayName turns each one into an empty
    ''' header.
    ''' </summary>
    Private Sub SetLabels(dayKind As DayType, wfd As WeekDayGregorian)
        Dim codeday As Integer() = New Integer(6) {}
        Dim daysName As String()
        Select Case wfd
            Case WeekDayGregorian.Saturday
                codeday = New Integer() {1, 2, 3, 4, 5, 6, 7}
            Case WeekDayGregorian.Sunday
                codeday = New Integer() {2, 3, 4, 5, 6, 7, 1}
            Case WeekDayGregorian.Monday
                codeday = New Integer() {3, 4, 5, 6, 7, 1, 2}
            Case WeekDayGregorian.Tuesday
                codeday = New Integer() {4, 5, 6, 7, 1, 2, 3}
            Case WeekDayGregorian.Wednesday
                codeday = New Integer() {5, 6, 7, 1, 2, 3, 4}
            Case WeekDayGregorian.Thursday
                codeday = New Integer() {6, 7, 1, 2, 3, 4, 5}
            Case WeekDayGregorian.Friday
                codeday = New Integer() {7, 1, 2, 3, 4, 5, 6}
        End Select
        daysName = ChangeCodeDay(codeday, dayKind)
        D1.Text = daysName(0)
        D2.Text = daysName(1)
        D3.Text = daysName(2)
        D4.Text = daysName(3)
        D5.Text = daysName(4)
        D6.Text = daysName(5)
        D7.Text = daysName(6)
    End Sub

    ''' <summary>
    ''' Each code in dayPos is passed to DayName with the same dayKind. The three branches run the
    ''' same loop, so dayKind affects the result only inside DayName. The result always holds seven
    ''' entries.
    ''' </summary>
    Private Function ChangeCodeDay(dayPos As Integer(), dayKind As DayType) As String()
        Dim daystr As String() = New String(6) {}
        If dayKind = DayType.Gregorian Then
            For i As Integer = 0 To dayPos.Length - 1
                daystr(i) = DayName(dayPos(i), dayKind)
            Next
        ElseIf dayKind = DayType.Hijri Then
            For i As Integer = 0 To dayPos.Length - 1
                daystr(i) = DayName(dayPos(i), dayKind)
            Next
        Else
            For i As Integer = 0 To dayPos.Length - 1
                daystr(i) = DayName(dayPos(i), dayKind)
            Next
        End If
        Return daystr
    End Function

    ''' <summary>
    ''' Codes run from 1 (Saturday) to 7 (Friday). A code outside 1-7 leaves the initial empty
    ''' string, while a dayKind other than the three listed returns Nothing.
    ''' </summary>
    Private Function DayName(dayNum As Integer, dayKind As DayType) As String
        Dim day As String = ""
        ' Full returns the enum member name, a whole word. Any other TitleType returns a one- or
        ' two-letter abbreviation.
        If TitleType = TitleMode.Full Then
            If dayKind = DayType.Gregorian Then
                Select Case dayNum
                    Case 1
                        day = WeekDayGregorian.Saturday.ToString()
                    Case 2
                        day = WeekDayGregorian.Sunday.ToString()
                    Case 3
                        day = WeekDayGregorian.Monday.ToString()
                    Case 4
                        day = WeekDayGregorian.Tuesday.ToString()
                    Case 5
                        day = WeekDayGregorian.Wednesday.ToString()
                    Case 6
                        day = WeekDayGregorian.Thursday.ToString()
                    Case 7
                        day = WeekDayGregorian.Friday.ToString()
                End Select
            ElseIf dayKind = DayType.Hijri Then

                Select Case dayNum
                    Case 1
                        day = WeekdayHijri.السَّبْتْ.ToString()
                    Case 2
                        day = WeekdayHijri.الأَحَد.ToString()
                    Case 3
                        day = WeekdayHijri.الإِثْنَيْنْ.ToString()
                    Case 4
                        day = WeekdayHijri.الثُّلاَثَاءْ.ToString()
                    Case 5
                        day = WeekdayHijri.الأَرْبِعَاء.ToString()
                    Case 6
                        day = WeekdayHijri.الْخَمِيْسْ.ToString()
                    Case 7
                        day = WeekdayHijri.الْجُمْعَة.ToString()
                End Select
            ElseIf dayKind = DayType.Jalali Then

                Select Case dayNum
                    Case 1
                        day = WeekdayJalali.شنبه.ToString()
                    Case 2
                        day = WeekdayJalali.یکشنبه.ToString()
                    Case 3
                        day = WeekdayJalali.دوشنبه.ToString()
                    Case 4
                        day = WeekdayJalali.سه‌شنبه.ToString()
                    Case 5
                        day = WeekdayJalali.چهارشنبه.ToString()
                    Case 6
                        day = WeekdayJalali.پنجشنبه.ToString()
                    Case 7
                        day = WeekdayJalali.جمعه.ToString()

                End Select
            Else
                ' das is sicher auch noch nicht vorgesehen ;-)
                day = Nothing
            End If
        Else
            If dayKind = DayType.Gregorian Then
                Select Case dayNum
                    Case 1
                        day = "Sa"
                    Case 2
                        day = "Su"
                    Case 3
                        day = "Mo"
                    Case 4
                        day = "Tu"
                    Case 5
                        day = "We"
                    Case 6
                        day = "Th"
                    Case 7
                        day = "Fr"
                End Select
            ElseIf dayKind = DayType.Hijri Then
                Select Case dayNum
                    Case 1
                        day = "س"

                    Case 2
                        day = "ح"

                    Case 3
                        day = "ن"

                    Case 4
                        day = "ث"
                    Case 5
                        day = "ر"
                    Case 6
                        day = "خ"
                    Case 7
                        day = "ج"
                End Select
            ElseIf dayKind = DayType.Jalali Then
                Select Case dayNum
                    Case 1
                        day = "ش"

                    Case 2
                        day = "ی"

                    Case 3
                        day = "د"

                    Case 4
                        day = "س"

                    Case 5
                        day = "چ"

                    Case 6
                        day = "پ"

                    Case 7
                        day = "ج"

                End Select
            Else
                day = Nothing
            End If
        End If
        Return day
    End Function

#End Region

#Region "Functions and Algorithm"

    ''' <summary>
    ''' Sets DToday's display text and its Tag. The Tag is the yyyy/MM/dd value that grid cells are
    ''' compared against for the today mark.
    ''' </summary>
    Private Sub Today()
        Dim dt As String
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = DateTime.Now.ToString("dddd, MMMM dd, yyyy", _enCul)
            DToday.Tag = DateTime.Now.ToString("yyyy/MM/dd", _enCul)
        ElseIf Me.CalenderType = CalendarStyle.Hijri Then
            DToday.Text = Hijri.Dates.HDateNowLong(_hijriCorrection)
            DToday.Tag = Hijri.Dates.HDateNow(_hijriCorrection)
        Else
            ' Now is written as yyyy/MM/dd in en-US and rebuilt with GregorianCalendar, which
            ' gives today's date at midnight for the Persian conversion.
            Dim d As String = DateTime.Now.ToString("yyyy/MM/dd", _enCul)
            Dim gregorianCal As New Globalization.GregorianCalendar()
            Dim dA As New DateTime(CInt(Mid(d, 1, 4)), CInt(Mid(d, 6, 2)), CInt(Mid(d, 9, 2)), gregorianCal)

            ' Format "00" pads month and day, so month 7, day 3 become 07 and 03, matching the
            ' two-digit layout of the Gregorian tag.
            dt = _faCal.GetYear(dA) & "/" & Format(_faCal.GetMonth(dA), "00") & "/" & Format(_faCal.GetDayOfMonth(dA), "00")
            DToday.Text = CALRIVIO.Date.SunCalendar.SunCalendar.ShamsiWeekDay(dt) & " " & CALRIVIO.Date.SunCalendar.SunCalendar.ShamsiDay(dt) & " " & CALRIVIO.Date.SunCalendar.SunCalendar.ShamsiMonthName(dt) & " " & CALRIVIO.Date.SunCalendar.SunCalendar.ShamsiYear(dt)
            DToday.Tag = _faCal.GetYear(dA) & "/" & Format(_faCal.GetMonth(dA), "00") & "/" & Format(_faCal.GetDayOfMonth(dA), "00")
        End If
    End Sub

    ''' <summary>
    ''' Year and Month use the active calendar's numbering. The method clears the grid, finds the
    ''' weekday of day 1 through its en-US name and DayNumber, gets the month length, passes both to
    ''' MakeCal, and then writes the DMonth title.
    ''' </summary>
    Private Sub CurMonth(Year As Integer, Month As Integer)
        Dim Fday As Integer = -1
        Dim GrgM As GregorianMonth
        Dim HijM As HijriMonth
        Dim JalM As JalaliMonth
        Dim DaysInM As Integer
        ' Empty Labels
        For i As Integer = 1 To 42
            tblDays.Controls("DM" & i).Text = ""
            tblDays.Controls("DM" & i).Tag = Nothing
        Next

        If CalenderType = CalendarStyle.Gregorian Then
            ' Builds the first of the month as text; Year 2024 with Month 3 parses "2024/03/01".
            Dim x As DateTime = DateTime.ParseExact((Year & "/" & Format(Month, "00") & "/01"), "yyyy/MM/dd", _enCul)
            Dim d As String = x.ToString("dddd", _enCul.DateTimeFormat)
            Fday = DayNumber(d)
            DaysInM = DateTime.DaysInMonth(x.Year, x.Month)
            MakeCal(Fday, DaysInM, x.Year, x.Month)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            Dim hijriCal As New Globalization.HijriCalendar()

            ' The calendar argument makes the constructor read Year and Month as Hijri values. A
            ' month outside the Hijri range throws ArgumentOutOfRangeException.
            Dim d As New DateTime(Year, Month, 1, hijriCal)
            ' Subtracting the offset undoes the addition used when reading Hijri values. With a
            ' correction of 1, the weekday is taken from the Gregorian day before.
            Dim dA As DateTime = d.AddDays(-1 * _hijriCorrection)
            ' The weekday name is read in en-US, the names DayNumber knows.
            Dim firstDayName As [String] = dA.ToString("dddd", _enCul.DateTimeFormat)
            Fday = DayNumber(firstDayName)
            ' Month length comes from the plain HijriCalendar, without the correction.
            DaysInM = _hjCal.GetDaysInMonth(Year, Month)
            MakeCal(Fday, DaysInM, Year, Month)
        Else
            ' The calendar argument makes the constructor read Year and Month as Persian values.
            Dim d As New DateTime(Year, Month, 1, _faCal)
            ' The weekday name is read in en-US, the names DayNumber knows.
            Dim firstDayName As [String] = d.ToString("dddd", _enCul.DateTimeFormat)
            Fday = DayNumber(firstDayName)
            DaysInM = SunCalendar.SunCalendar.DaysInMonth(Year, Month)
            MakeCal(Fday, DaysInM, Year, Month)
            Dim dA As DateTime = DateTime.Now
            Dim z As String = dA.ToString("yyyy/MM/dd", _enCul)
            Dim s As New Globalization.GregorianCalendar()
            Dim a As New DateTime(CInt(Mid(z, 1, 4)), CInt(Mid(z, 6, 2)), CInt(Mid(z, 9, 2)), s)
            Dim t = _faCal.GetYear(a) & "/" & Format(_faCal.GetMonth(a), "00") & "/" & Format(_faCal.GetDayOfMonth(a), "00")

        End If

        If CalenderType = CalendarStyle.Gregorian Then
            ' The number is cast to the month enum, whose ToString gives the title name. If Month
            ' has no matching member, ToString returns the digits instead.
            GrgM = CType(Month, GregorianMonth)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            HijM = CType(Month, HijriMonth)
        Else
            JalM = CType(Month, JalaliMonth)
        End If

        If CalenderType = CalendarStyle.Gregorian Then
            ' For example, year 2024 and month 3 give "<month name>   (2024/03)".
            DMonth.Text = GrgM.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = RightToLeft.No
        ElseIf CalenderType = CalendarStyle.Hijri Then
            DMonth.Text = HijM.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            ' Hijri and Jalali titles are laid out right to left; the Gregorian title is not.
            DMonth.RightToLeft = RightToLeft.Yes
        Else
            DMonth.Text = JalM.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = RightToLeft.Yes
        End If
    End Sub

#End Region
End Class
