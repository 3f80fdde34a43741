' Defines the calendar systems, month and weekday numberings and view modes that the month-view
' control switches on, plus helpers that keep its day grid and headers in step. Now resets the
' month offset and stores today's year and month for all three calendars in the _current fields.
' It then redraws through CurMonth for whichever calendar CalenderType selects. The resize handler
' restyles the day buttons so that the cell whose Tag matches DToday.Tag carries the today image.
' DateCalc and DateCalcM shift a year/month pair by a signed month count and return it as
' "year/month" text.
Option Explicit On
Imports Common
Imports System.Globalization
Partial Public Class MonthViewCalLittle : Inherits System.Windows.Forms.UserControl

#Region " Declarations "

#End Region

#Region " Enums "

    ''' <summary>
    ''' Values are not in declaration order: Hijri is 1 and Jalali is 2, and DayType copies these
    ''' numbers.
    ''' </summary>
    Enum CalendarStyle
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum
    Enum TitleMode
        Full = 0
        Brief = 1
    End Enum

    ''' <summary>
    ''' Values 1 to 12 follow month numbers, so a month number can be converted straight to its
    ''' name.
    ''' </summary>
    Enum JalaliMonth
        فروردین = 1
        اردیبهشت = 2
        خرداد = 3
        تیر = 4
        مرداد = 5
        شهریور = 6
        مهر = 7
        آبان = 8
        آذر = 9
        دی = 10
        بهمن = 11
        اسفند = 12
    End Enum
    Enum HijriMonth
        المحرّم = 1
        صفر = 2
        ربيع_الاول = 3
        ربيع_الثانى = 4
        جماد_اول = 5
        جماد_ثاني = 6
        رجب = 7
        شعبان = 8
        رمضان = 9
        شوّال = 10
        ذو_القعدة = 11
        ذو_الحجة = 12

    End Enum

    Enum GregorianMonth
        January = 1
        February = 2
        March = 3
        April = 4
        May = 5
        June = 6
        July = 7
        August = 8
        September = 9
        October = 10
        November = 11
        December = 12
    End Enum

    ''' <summary>
    ''' The Saturday-first numbering 1 to 7 is the same one DayNumber returns, and None at 8 lies
    ''' outside the week.
    ''' </summary>
    Enum WeekDayGregorian
        Saturday = 1
        Sunday = 2
        Monday = 3
        Tuesday = 4
        Wednesday = 5
        Thursday = 6
        Friday = 7
        None = 8
    End Enum

    Enum WeekdayJalali
        شنبه = 1
        یکشنبه = 2
        دوشنبه = 3
        سه‌شنبه = 4
        چهارشنبه = 5
        پنجشنبه = 6
        جمعه = 7
    End Enum
    Enum WeekdayHijri
        السَّبْتْ = 1
        الأَحَد = 2
        الإِثْنَيْنْ = 3
        الثُّلاَثَاءْ = 4
        الأَرْبِعَاء = 5
        الْخَمِيْسْ = 6
        الْجُمْعَة = 7
    End Enum
    Enum ViewMode
        Month = 0
        Year = 1
        Decade = 2
        Century = 3
    End Enum
    ''' <summary>
    ''' Gregorian, Jalali and Hijri reuse the CalendarStyle numbers, so a value converts between the
    ''' two enums unchanged. Local at 4 has no CalendarStyle counterpart.
    ''' </summary>
    Enum DayType
        Local = 4
        Gregorian = CalendarStyle.Gregorian
        Jalali = CalendarStyle.Jalali
        Hijri = CalendarStyle.Hijri
    End Enum
#End Region
#Region " Public Fields "


    Public Delegate Sub DayClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)

#End Region


    ''' <summary>
    ''' Runs on every resize of the grid or the control. It walks up to 42 cells named DM1 to DM42
    ''' and stops at the first missing one. Each image is set 4 pixels smaller than its button. Only
    ''' cells whose Tag equals DToday.Tag get the base and today image, and all others have it
    ''' cleared so an earlier today mark does not linger.
    ''' </summary>
    Private Sub CheckImage() Handles tblDays.Resize, Me.Resize

        For I = 1 To 42
            Dim dayButton As GlassButton = CType(tblDays.Controls.Item("DM" & I), GlassButton)
            If dayButton Is Nothing Then Exit For
            dayButton.ImageSize = New Size(dayButton.Width - 4, dayButton.Height - 4)
            If (tblDays.Controls("DM" & I).Tag) = DToday.Tag Then
                dayButton.ShowBase = GlassButton.MB_ShowBase.Yes
                dayButton.Image = My.Resources.TodaysS
            Else
                dayButton.ShowBase = GlassButton.MB_ShowBase.No
                dayButton.Image = Nothing
            End If
        Next I
    End Sub
    Private Sub Now()
        ' Zeroing the month offset returns the view to the current month instead of keeping an
        ' earlier navigation shift.
        _monthDif = 0
        _currentMonthGr = CInt(Date.Now.ToString("MM", _enCul.DateTimeFormat))
        ' Hijri month and year come from the date shifted by _hijriCorrection days, read with
        ' _hjCal. The other calendars are not shifted.
        _currentMonthHj = _hjCal.GetMonth(Date.Now.AddDays(_hijriCorrection))
        _currentMonthJa = _faCal.GetMonth(Date.Now)

        _currentYearGr = CInt(Date.Now.ToString("yyyy", _enCul.DateTimeFormat))
        _currentYearHj = _hjCal.GetYear(Date.Now.AddDays(_hijriCorrection))
        _currentYearJa = _faCal.GetYear(Date.Now)

        ' Only the pair for the active calendar is passed on. If CalenderType matches none of the
        ' three styles, nothing is redrawn.
        If CalenderType = CalendarStyle.Gregorian Then
            CurMonth(_currentYearGr, _currentMonthGr)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            CurMonth(_currentYearHj, _currentMonthHj)
        ElseIf CalenderType = CalendarStyle.Jalali Then
            CurMonth(_currentYearJa, _currentMonthJa)

        End If

    End Sub
    Private Sub SetFonts()
        DToday.Font = TitleFont
        DMonth.Font = SubtitleFont
        btnT.Font = TitleFont
        btnToday.Font = SubtitleFont
        M1.Font = MonthNameFont
        M2.Font = MonthNameFont
        M3.Font = MonthNameFont
        M4.Font = MonthNameFont
        M5.Font = MonthNameFont
        M6.Font = MonthNameFont
        M7.Font = MonthNameFont
        M8.Font = MonthNameFont
        M9.Font = MonthNameFont
        M10.Font = MonthNameFont
        M11.Font = MonthNameFont
        M12.Font = MonthNameFont
    End Sub

    ''' <summary>
    ''' Matches the English name or the listed Arabic spelling exactly, including case, using the
    ''' Saturday-first numbering of WeekDayGregorian. Any other text returns Nothing, which as an
    ''' Integer is 0, not the None value 8.
    ''' </summary>
    Private Function DayNumber(ByVal dayname As String) As Integer
        If dayname = "Saturday" Or dayname = "السبت" Then
            Return 1
        ElseIf dayname = "Sunday" Or dayname = "الاحد" Then
            Return 2
        ElseIf dayname = "Monday" Or dayname = "الاثنين" Then
            Return 3
        ElseIf dayname = "Tuesday" Or dayname = "الثلاثاء" Then
            Return 4
        ElseIf dayname = "Wednesday" Or dayname = "الاربعاء" Then
            Return 5
        ElseIf dayname = "Thursday" Or dayname = "الخميس" Then
            Return 6
        ElseIf dayname = "Friday" Or dayname = "الجمعة" Then
            Return 7
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Year and Month are ByRef and are overwritten with the result, which is also returned as
    ''' "year/month". Example: Year 2020, Month 10, Diffs 5 goes past December, so monthsOver is 3,
    ''' giving 2021/3. A Diffs of 0 falls through to the last branch and leaves the pair unchanged.
    ''' </summary>
    Private Function DateCalc(ByRef Year As Integer, ByRef Month As Integer, ByVal Diffs As Integer) As String

        Dim m As Integer = 0
        Dim y As Integer = 0

        If Diffs > 0 Then
            If Diffs + Month <= 12 Then
                m = Diffs + Month
                y = Year
            Else
                ' Counts the months past December of the starting year. A monthsOver of exactly 12
                ' is not greater than one year, so it stays December of Year + 1.
                Dim monthsOver As Integer = Diffs - (12 - Month)
                y = Year + 1
                m = monthsOver Mod 12
                If m = 0 Then
                    m = 12
                End If
                ' When monthsOver is an exact multiple of 12, the month is already 12 of the year before.
                ' Example: monthsOver 24 lands on December of Year + 2, not Year + 3.
                If monthsOver / 12 > 1 Then
                    If monthsOver Mod 12 = 0 Then
                        Dim fullYears As Integer = monthsOver \ 12
                        y = y + fullYears - 1
                    Else
                        Dim fullYears As Integer = monthsOver \ 12
                        y = y + fullYears

                    End If

                End If
            End If
        ElseIf Math.Abs(Diffs) = Month Then
            ' Going back exactly Month months lands on December of the previous year, because
            ' month 0 does not exist.
            m = 12
            y = Year - 1
        ElseIf Math.Abs(Diffs) > Month Then
            ' Example: Month 3, Diffs -5 gives monthSum -2, so the result is October of Year - 1.
            Dim monthSum As Integer = Month + Diffs
            y = Year - 1
            ' Mod keeps the sign of a negative monthSum. Example: monthSum -2 gives m 10.
            m = 12 + monthSum Mod 12
            If System.Math.Abs(monthSum / 12) >= 1 Then
                ' \ truncates toward zero. Example: monthSum -14 gives yearShift -1, so y becomes Year - 2.
                Dim yearShift As Integer = monthSum \ 12
                y = y + yearShift
            Else

            End If
        Else
            ' Diffs is zero or a negative count smaller than Month here, so the result stays
            ' within the same year.
            m = Month + Diffs
            y = Year
        End If

        Year = y : Month = m
        Return y & "/" & m
    End Function


    ' This version use Minus
    Private Function DateCalcM(ByVal Year As Integer, ByVal Month As Integer, ByVal Diffs As Integer) As String

        ' Unlike DateCalc, the arguments are ByVal and only the string carries the result. Sums
        ' below 1 use Floor so the year steps back correctly: Month 3, Diffs -15 gives sum -12,
        ' month 12 - 0 = 12 and year Year + Floor(-13 / 12) = Year - 2.
        Dim m As Integer = 0
        Dim y As Integer = 0
        If Month + Diffs < 1 Then
            If Month + Diffs = 0 Then
                m = 12
                y = Year - 1
            Else
                m = 12 - Math.Abs((Month + Diffs)) Mod 12
                y = CInt(Year + Math.Floor((Month + Diffs - 1) / 12))
            End If
        Else : m = ((Month + Diffs - 1) Mod 12) + 1
            ' For sums of 1 or more, subtracting 1 before Mod and \ keeps December as 12 of the
            ' same year. Example: Month 10, Diffs 5 gives sum 15, month 3 and year Year + 1.
            y = Year + (Month + Diffs - 1) \ 12
        End If
        Return y & "/" & m
    End Function
End Class
