' Sets up a month-view date picker that shows Gregorian, Hijri or Jalali dates. The constructor
' builds the weekday header row, applies the fonts and fills the today label. It then either opens
' the month of SelectedDate or falls back to Now. SetLabels rotates seven Saturday-first day codes
' so the header starts on the chosen week day, and DayName turns each code into a full or short
' name in the calendar's language. CurMonth clears the 42 day cells, finds the weekday of the
' month's first day and the month's length, hands both to MakeCal, and titles the month.
Option Explicit On
Imports System.Globalization
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

#Region "Variables"
    ''' <summary>
    ''' en-US formatting forces the Gregorian calendar and Western digits, so strings built with it
    ''' can be cut up and passed to CInt whatever the machine's culture.
    ''' </summary>
    Dim enCul As New CultureInfo("en-US")
    Dim arCul As New CultureInfo("ar-SA")
    Dim faCul As New CultureInfo("fa-IR")
    Dim faCal As New PersianCalendar
    Dim hjCal As New HijriCalendar
    Dim MonthDif As Integer = 0
    ''' <summary>
    ''' Read through en-US so the two-digit month comes out in Western digits that CInt can parse;
    ''' the Gregorian year below is read the same way.
    ''' </summary>
    Dim CurrentMonthGr As Integer = CInt(DateTime.Now.ToString("MM", enCul.DateTimeFormat))
    ''' <summary>
    ''' HijriCalendar, the one the Hijri grid, today and month lengths use, gives the Hijri month,
    ''' not the Gregorian one.
    ''' </summary>
    Dim CurrentMonthHj As Integer = hjCal.GetMonth(DateTime.Now.AddDays(_HijriCorrection))
    ''' <summary>
    ''' PersianCalendar gives today's Jalali month and year, with no correction applied.
    ''' </summary>
    Dim CurrentMonthJa As Integer = faCal.GetMonth(DateTime.Now)
    Dim CurrentYearGr As Integer = CInt(DateTime.Now.ToString("yyyy", enCul.DateTimeFormat))
    ''' <summary>
    ''' _HijriCorrection is declared further down and starts at zero either way, so both Hijri
    ''' values here are taken with no offset, and later changes to the correction do not update
    ''' them.
    ''' </summary>
    Dim CurrentYearHj As Integer = hjCal.GetYear(DateTime.Now.AddDays(_HijriCorrection))
    Dim CurrentYearJa As Integer = faCal.GetYear(DateTime.Now)

    Dim _TitleType As TitleMode = TitleMode.Full

    ''' <summary>
    ''' Every font starts as the same Tahoma 8.25 point, and each field styles its own area of the
    ''' control.
    ''' </summary>
    Dim _TitleFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _SubtitleFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _DaysFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _PrevMonthDaysFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _NextMonthDaysFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _MonthNameFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _OptionsButtonFont As Font = New Font("Tahoma", 8.25!, FontStyle.Regular)

    Dim _HolidaysColor As Color = Color.Red

    Dim _CalendarType As CalendarStyle = CalendarStyle.Gregorian

    Dim _ShowPrevMonth As Boolean = True

    Dim _ShowNextMonth As Boolean = True

    Dim _DayViewType As DayType = DayType.Local

    Dim _FirstHoliday As WeekDayGregorian = WeekDayGregorian.Sunday

    Dim _SecondHoliday As WeekDayGregorian = WeekDayGregorian.None

    ''' <summary>
    ''' Day offset for Hijri dates: it is added to today before the Hijri date is read, and
    ''' subtracted from a Hijri month's first day before its weekday is taken, so both directions
    ''' agree.
    ''' </summary>
    Dim _HijriCorrection As Integer = 0
#End Region

    ''' <summary>
    ''' Order matters: Today must run before the 42-cell loop, because that loop compares each
    ''' cell's Tag with DToday.Tag after CurMonth has laid out the month.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetDayLabels()
        SetFonts()
        Today()
        ' SelectedDate is read as the year in characters 1 to 4 and the month in characters 6 and
        ' 7, so it must be laid out like yyyy/MM/dd in the active calendar, or CInt throws.
        If SelectedDate <> "" Then
            ' The year and month go only into the fields of the active calendar, so the other
            ' calendars keep today's values.
            If CalenderType = CalendarStyle.Gregorian Then
                CurrentYearGr = CInt(Mid(SelectedDate, 1, 4))
                CurrentMonthGr = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(CurrentYearGr, CurrentMonthGr)
            Else
                If CalenderType = CalendarStyle.Hijri Then
                    CurrentYearHj = CInt(Mid(SelectedDate, 1, 4))
                    CurrentMonthHj = CInt(Mid(SelectedDate, 6, 2))
                    CurMonth(CurrentYearHj, CurrentMonthHj)
                Else
                    If CalenderType = CalendarStyle.Jalali Then
                        CurrentYearJa = CInt(Mid(SelectedDate, 1, 4))
                        CurrentMonthJa = CInt(Mid(SelectedDate, 6, 2))
                        CurMonth(CurrentYearJa, CurrentMonthJa)
                    End If
                End If
            End If
            ' Cells are named DM1 to DM42, six weeks of seven. Only the cell whose Tag equals
            ' today's Tag gets the base and the today image; every other cell has both cleared.
            For i As Integer = 1 To 42
                Dim DayButton As GlassButton = CType(tblDays.Controls("DM" & CStr(i)), GlassButton)
                DayButton.ImageSize = New Size(DayButton.Width, DayButton.Height)
                If tblDays.Controls("DM" & CStr(i)).Tag = DToday.Tag Then
                    DayButton.ShowBase = GlassButton.MB_ShowBase.Yes
                    DayButton.Image = My.Resources.TodaysR
                Else
                    DayButton.ShowBase = GlassButton.MB_ShowBase.No
                    DayButton.Image = Nothing
                End If
            Next
        Else
            Now()
        End If
    End Sub

#Region "Labels"
    Private Sub SetDayLabels()
        ' In Local view the header language follows the calendar type. Any other DayViewType is
        ' used as is, so a Jalali grid can show English day names, for instance.
        Dim WeekFirstDay As WeekDayGregorian = WeekStartDay
        If DayViewType = DayType.Local Then
            If CalenderType = CalendarStyle.Gregorian Then
                SetLabels(DayType.Gregorian, WeekFirstDay)
            Else
                If CalenderType = CalendarStyle.Hijri Then
                    SetLabels(DayType.Hijri, WeekFirstDay)
                Else
                    SetLabels(DayType.Jalali, WeekFirstDay)
                End If
            End If
        Else
            SetLabels(DayViewType, WeekFirstDay)

        End If
    End Sub

    Private Sub SetLabels(ByVal daytype As DayType, ByVal wfd As WeekDayGregorian)
        ' Codes run from 1 for Saturday to 7 for Friday, the order DayName reads. Each case
        ' rotates them so the chosen week start comes first: Sunday gives 2 through 7 then 1, so
        ' short titles read Su, Mo, Tu, We, Th, Fr, Sa. Any other value, such as None, leaves all
        ' seven codes at 0, which DayName maps to no name.
        Dim dayPosition(6) As Integer
        Select Case wfd    'to set days sequence
            Case WeekDayGregorian.Saturday     'if first day is saturday
                dayPosition = {1, 2, 3, 4, 5, 6, 7}
            Case WeekDayGregorian.Sunday
                dayPosition = {2, 3, 4, 5, 6, 7, 1}
            Case WeekDayGregorian.Monday
                dayPosition = {3, 4, 5, 6, 7, 1, 2}
            Case WeekDayGregorian.Tuesday
                dayPosition = {4, 5, 6, 7, 1, 2, 3}
            Case WeekDayGregorian.Wednesday
                dayPosition = {5, 6, 7, 1, 2, 3, 4}
            Case WeekDayGregorian.Thursday
                dayPosition = {6, 7, 1, 2, 3, 4, 5}
            Case WeekDayGregorian.Friday
                dayPosition = {7, 1, 2, 3, 4, 5, 6}

        End Select
        ' D1 to D7 receive the names left to right in the rotated order.
        Dim Days() As String = ChangeCodeDay(dayPosition, daytype)
        D1.Text = Days(0)
        D2.Text = Days(1)
        D3.Text = Days(2)
        D4.Text = Days(3)
        D5.Text = Days(4)
        D6.Text = Days(5)
        D7.Text = Days(6)

    End Sub

    ''' <summary>
    ''' Returns seven names, one per code and in the same order; each branch makes the same DayName
    ''' call with the requested day type.
    ''' </summary>
    Private Function ChangeCodeDay(ByVal DayPos As Integer(), ByVal daytype As DayType) As String()
        Dim DaysName(6) As String
        If daytype = DayType.Gregorian Then
            For i As Integer = 0 To DayPos.Length - 1
                DaysName(i) = DayName(DayPos(i), daytype)
            Next
        Else
            If daytype = DayType.Hijri Then
                For i As Integer = 0 To DayPos.Length - 1
                    DaysName(i) = DayName(DayPos(i), daytype)
                Next
            Else
                For i As Integer = 0 To DayPos.Length - 1
                    DaysName(i) = DayName(DayPos(i), daytype)
                Next
            End If
        End If
        Return DaysName
    End Function

    ''' <summary>
    ''' TitleMode.Full returns enum member names, so the full labels are the identifiers of
    ''' WeekDayGregorian, WeekdayHijri and WeekdayJalali. Any other mode returns a one- or
    ''' two-letter abbreviation. A code outside 1 to 7, or a day type that is none of the three,
    ''' yields Nothing.
    ''' </summary>
    Private Function DayName(ByVal DayNum As Integer, ByVal daytype As DayType) As String
        If TitleType = TitleMode.Full Then
            If daytype = DayType.Gregorian Then
                Select Case DayNum
                    Case 1
                        Return WeekDayGregorian.Saturday.ToString()   'Saturday
                    Case 2
                        Return WeekDayGregorian.Sunday.ToString()   'Sunday
                    Case 3
                        Return WeekDayGregorian.Monday.ToString()   'Monday
                    Case 4
                        Return WeekDayGregorian.Tuesday.ToString()   'Tuesday
                    Case 5
                        Return WeekDayGregorian.Wednesday.ToString()   'Wednesday
                    Case 6
                        Return WeekDayGregorian.Thursday.ToString()   'Thursday
                    Case 7
                        Return WeekDayGregorian.Friday.ToString()   'Friday
                End Select
            Else
                If daytype = DayType.Hijri Then
                    Select Case DayNum
                        Case 1
                            Return WeekdayHijri.السَّبْتْ.ToString() 'Saturday
                        Case 2
                            Return WeekdayHijri.الأَحَد.ToString() 'Sunday
                        Case 3
                            Return WeekdayHijri.الإِثْنَيْنْ.ToString() 'Monday
                        Case 4
                            Return WeekdayHijri.الثُّلاَثَاءْ.ToString() 'Tuesday
                        Case 5
                            Return WeekdayHijri.الأَرْبِعَاء.ToString() 'Wednesday
                        Case 6
                            Return WeekdayHijri.الْخَمِيْسْ.ToString() 'Thursday
                        Case 7
                            Return WeekdayHijri.الْجُمْعَة.ToString() 'Friday
                    End Select
                Else
                    If daytype = DayType.Jalali Then
                        Select Case DayNum
                            Case 1
                                Return WeekdayJalali.شنبه.ToString() 'Saturday
                            Case 2
                                Return WeekdayJalali.یکشنبه.ToString() 'Sunday
                            Case 3
                                Return WeekdayJalali.دوشنبه.ToString() 'Monday
                            Case 4
                                ' ToString returns the identifier exactly, underscore included.
                                Return WeekdayJalali.سه_شنبه.ToString() 'Tuesday
                            Case 5
                                Return WeekdayJalali.چهارشنبه.ToString() 'Wednesday
                            Case 6
                                Return WeekdayJalali.پنجشنبه.ToString() 'Thursday
                            Case 7
                                Return WeekdayJalali.جمعه.ToString() 'Friday
                        End Select
                    End If

                End If
                Return Nothing
            End If

        Else
            If daytype = DayType.Gregorian Then
                Select Case DayNum
                    Case 1
                        Return "Sa"   'Saturday
                    Case 2
                        Return "Su"   'Sunday
                    Case 3
                        Return "Mo"   'Monday
                    Case 4
                        Return "Tu"   'Tuesday
                    Case 5
                        Return "We"   'Wednesday
                    Case 6
                        Return "Th"   'Thursday
                    Case 7
                        Return "Fr"   'Friday
                End Select
            Else
                If daytype = DayType.Hijri Then
                    Select Case DayNum
                        Case 1
                            Return "س" 'Saturday
                        Case 2
                            Return "ح" 'Sunday
                        Case 3
                            Return "ن" 'Monday
                        Case 4
                            Return "ث" 'Tuesday
                        Case 5
                            Return "ر" 'Wednesday
                        Case 6
                            Return "خ" 'Thursday
                        Case 7
                            Return "ج" 'Friday
                    End Select
                Else
                    If daytype = DayType.Jalali Then
                        Select Case DayNum
                            Case 1
                                Return "ش" 'Saturday
                            Case 2
                                Return "ی" 'Sunday
                            Case 3
                                Return "د" 'Monday
                            Case 4
                                Return "س" 'Tuesday
                            Case 5
                                Return "چ" 'Wednesday
                            Case 6
                                Return "پ" 'Thursday
                            Case 7
                                Return "ج" 'Friday
                        End Select
                    End If

                End If
                Return Nothing
            End If
        End If
    End Function

#End Region
#Region "Month"
    ''' <summary>
    ''' Sets DToday's display text and its Tag, a yyyy/MM/dd string in the active calendar; the Tag
    ''' is the key matched against day cells to mark today.
    ''' </summary>
    Private Sub Today()
        'Today
        If CalenderType = CalendarStyle.Gregorian Then
            DToday.Text = DateTime.Now.ToString("dddd, MMMM dd, yyyy", enCul)
            ' en-US keeps the Gregorian calendar and Western digits in the Tag.
            DToday.Tag = DateTime.Now.ToString("yyyy/MM/dd", enCul)
        Else
            If CalenderType = CalendarStyle.Hijri Then
                ' Both Hijri strings come from the Hijri.Dates helpers, shifted by
                ' _HijriCorrection days.
                DToday.Text = Hijri.Dates.HDateNowLong(_HijriCorrection)
                DToday.Tag = Hijri.Dates.HDateNow(_HijriCorrection)
            Else

                'Convert To Jalali
                Dim FDate As String = DateTime.Now.ToString("yyyy/MM/dd", enCul)
                ' Today is written out and read back through GregorianCalendar, giving today's
                ' date with no time part, before PersianCalendar splits it into Jalali parts.
                Dim gr As New System.Globalization.GregorianCalendar()
                Dim dt As New DateTime(CInt(Mid(FDate, 1, 4)), CInt(Mid(FDate, 6, 2)), CInt(Mid(FDate, 9, 2)), gr)
                ' Month and day are zero padded, so month 3 and day 5 end in /03/05, the same
                ' layout as the Tags for the other calendars; the SunCalendar helpers read this
                ' string.
                Dim JalaliDate As String = faCal.GetYear(dt) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
                DToday.Text = SunCalendar.SunCalendar.ShamsiWeekDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiDay(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiMonthName(JalaliDate) & " " & SunCalendar.SunCalendar.ShamsiYear(JalaliDate)
                ' Builds the same string as JalaliDate.
                DToday.Tag = faCal.GetYear(dt) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Year and Month are in the active calendar. All 42 cells are emptied first so no text or Tag
    ''' is left over from the previous month; MakeCal then gets the first day's weekday position and
    ''' the month length.
    ''' </summary>
    Private Sub CurMonth(ByVal Year As Integer, ByVal Month As Integer)
        Dim iOffset As Integer = -1
        Dim GrMonthName As GregorianMonth
        Dim HjMonthName As HijriMonth
        Dim JaMonthName As JalaliMonth
        For i As Integer = 1 To 42
            Me.tblDays.Controls("DM" & CStr(i)).Text = ""
            Me.tblDays.Controls("DM" & CStr(i)).Tag = Nothing
        Next

        If CalenderType = CalendarStyle.Gregorian Then
            ' The first of the month is built as text and parsed in en-US, so a Month outside 1 to
            ' 12 throws here.
            Dim fdMonth As Date = Date.ParseExact(CStr(Year) & "/" & Format(Month, "00") & "/01", "yyyy/MM/dd", enCul)
            ' The weekday name is in English, the language DayNumber reads, and DayNumber turns it
            ' into the grid offset.
            Dim DayName As String = fdMonth.ToString("dddd", enCul.DateTimeFormat)
            iOffset = DayNumber(DayName)
            Dim lastMonth As Integer = System.DateTime.DaysInMonth(fdMonth.Year, fdMonth.Month)
            MakeCal(iOffset, lastMonth, fdMonth.Year, fdMonth.Month)
        Else
            If CalenderType = CalendarStyle.Hijri Then
                Dim arCal As New System.Globalization.HijriCalendar
                ' Throws when Year or Month is outside HijriCalendar's range.
                Dim fdMonth As New DateTime(Year, Month, 1, arCal)
                ' The first day is moved back by _HijriCorrection days, the opposite of the shift
                ' applied to today, so the weekday matches the corrected month start. The month
                ' length still comes from the uncorrected HijriCalendar.
                Dim ParseMonth As Date = fdMonth.AddDays(-1 * _HijriCorrection)
                Dim DayName As String = ParseMonth.ToString("dddd", enCul.DateTimeFormat)
                iOffset = DayNumber(DayName)
                Dim lastMonth As Integer = arCal.GetDaysInMonth(Year, Month)
                MakeCal(iOffset, lastMonth, Year, Month)
            Else
                ' Throws when Year or Month is outside PersianCalendar's range. The weekday name
                ' comes out in English, the language DayNumber reads.
                Dim FDate As New DateTime(Year, Month, 1, faCal)
                Dim DayName As String = FDate.ToString("dddd", enCul.DateTimeFormat)
                iOffset = DayNumber(DayName)
                ' Month length comes from SunCalendar rather than faCal.
                Dim lastMonth As Integer = SunCalendar.SunCalendar.DaysInMonth(Year, Month)
                MakeCal(iOffset, lastMonth, Year, Month)

            End If
        End If
        ' Month is converted to the enum of the active calendar; ToString gives the member name,
        ' or the number itself if no member has that value.
        If CalenderType = CalendarStyle.Gregorian Then
            GrMonthName = Month
        Else
            If CalenderType = CalendarStyle.Hijri Then
                HjMonthName = Month
            Else
                JaMonthName = Month
            End If
        End If

        If CalenderType = CalendarStyle.Gregorian Then
            ' The title is the month name, three spaces, then year/MM in brackets, so month 3 ends
            ' in /03).
            DMonth.Text = GrMonthName.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
            DMonth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Else
            If CalenderType = CalendarStyle.Hijri Then
                DMonth.Text = HjMonthName.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"
                ' Hijri and Jalali titles are set right to left, the Gregorian one left to right.
                DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Else
                DMonth.Text = JaMonthName.ToString() & "   (" & Year & "/" & Format(Month, "00") & ")"


                DMonth.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            End If

        End If

    End Sub

#End Region


End Class
