' Holds helpers and enumerations for the date picker form: refreshing the 42 day buttons on
' resize, loading today's month in the chosen calendar, assigning fonts, mapping weekday names to
' numbers and shifting a year/month pair by a number of months. Now reads today's month and year
' in all three calendars and passes only the selected calendar's pair to CurMonth. DayNumber and
' the weekday enums share one Saturday-first numbering from 1 to 7, and the month enums use the 1
' to 12 numbers that calendars return.
Imports System.Globalization
Partial Friend Class frmPicker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has the same parameters as the standard EventHandler, so a handler written for that
    ''' signature also fits day clicks.
    ''' </summary>
    Public Delegate Sub DayClickEventHandler(ByVal sender As System.Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Runs on every resize because each image size follows its button's current size, 20 pixels
    ''' narrower and 6 shorter. Each of DM1 to DM42 must exist in tblDays, since a missing name
    ''' gives Nothing and the first property access fails. The button whose Tag equals DToday's Tag
    ''' gets the today image and no base, while every other button gets its base back and loses any
    ''' image, so a mark left from an earlier month is cleared.
    ''' </summary>
    Private Sub CheckImage() Handles Me.Resize
        For I As Integer = 1 To 42
            Dim b As GlassButton = tblDays.Controls("DM" & I)
            b.ImageSize = New Size(b.Width - 20, b.Height - 6)
            If tblDays.Controls("DM" & I).Tag = DToday.Tag Then
                b.ShowBase = GlassButton.MB_ShowBase.Don_t_Show
                b.Image = My.Resources.TodaySe
            Else
                b.ShowBase = GlassButton.MB_ShowBase.Show
                b.Image = Nothing
            End If
        Next
    End Sub
    Private Sub Now()
        MonthDif = 0
        CurrentMonthGr = CInt(DateTime.Now.ToString("MM", enCul.DateTimeFormat))
        ' Only the Hijri month and year are shifted by _HijriCorrection days. They are read
        ' through hjCal, while Gregorian uses enCul and Jalali uses faCal.
        CurrentMonthHj = hjCal.GetMonth(DateTime.Now.AddDays(_HijriCorrection))
        CurrentMonthJa = faCal.GetMonth(Date.Now)
        CurrentYearGr = CInt(DateTime.Now.ToString("yyyy", enCul.DateTimeFormat))
        CurrentYearHj = hjCal.GetYear(DateTime.Now.AddDays(_HijriCorrection))
        CurrentYearJa = faCal.GetYear(Date.Now)
        ' Only the pair for the selected calendar is drawn; a CalenderType outside the three
        ' styles loads nothing.
        If CalenderType = CalendarStyle.Gregorian Then
            CurMonth(CurrentYearGr, CurrentMonthGr)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            CurMonth(CurrentYearHj, CurrentMonthHj)
        ElseIf CalenderType = CalendarStyle.Jalali Then
            CurMonth(CurrentYearJa, CurrentMonthJa)
        End If
    End Sub
    ''' <summary>
    ''' The header controls get the title and subtitle fonts, and the twelve month buttons M1 to M12
    ''' all share MonthNameFont.
    ''' </summary>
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
    ''' Matches English or Arabic names exactly, spelling included, and returns Saturday = 1 through
    ''' Friday = 7, the same numbering as the weekday enums below. Any other string leaves the
    ''' return value at its default of 0.
    ''' </summary>
    Private Function DayNumber(dayname As String) As Integer
        If dayname = "Saturday" Or dayname = "السبت" Then
            DayNumber = 1
        ElseIf dayname = "Sunday" Or dayname = "الاحد" Then
            DayNumber = 2
        ElseIf dayname = "Monday" Or dayname = "الاثنين" Then
            DayNumber = 3
        ElseIf dayname = "Tuesday" Or dayname = "الثلاثاء" Then
            DayNumber = 4
        ElseIf dayname = "Wednesday" Or dayname = "الاربعاء" Then
            DayNumber = 5
        ElseIf dayname = "Thursday" Or dayname = "الخميس" Then
            DayNumber = 6
        ElseIf dayname = "Friday" Or dayname = "الجمعة" Then
            DayNumber = 7
        Else
        End If
    End Function

    ''' <summary>
    ''' Shifts Year/Month by Diffs months, writes the result back through the ByRef arguments and
    ''' also returns it as "year/month". A zero or negative Diffs takes the second branch.
    ''' </summary>
    Private Function DateCalc(ByRef Year As Integer, ByRef Month As Integer, Diffs As Integer) As String
        Dim ResultMonth As Integer = 0
        Dim ResultYear As Integer = 0
        If Diffs > 0 Then
            If Diffs + Month <= 12 Then
                ResultMonth = Diffs + Month
                ResultYear = Year
            Else
                ' Example: 2020/11 plus 14 months gives MonthsPastYearEnd = 13, so the month is 13 Mod 12 =
                ' 1 in 2021. The check below then adds 13 \ 12 = 1 more year, giving 2022/1.
                Dim MonthsPastYearEnd As Integer = Diffs - (12 - Month)
                ResultYear = Year + 1
                ResultMonth = MonthsPastYearEnd Mod 12
                If ResultMonth = 0 Then
                    ResultMonth = 12
                End If
                If MonthsPastYearEnd / 12 > 1 Then
                    ' When MonthsPastYearEnd is a whole number of years, the landing month is December,
                    ' which falls one year earlier than MonthsPastYearEnd \ 12 would give. Example: 2020/11
                    ' plus 25 months gives 2022/12.
                    If MonthsPastYearEnd Mod 12 = 0 Then
                        Dim YNm As Integer = MonthsPastYearEnd \ 12
                        ResultYear = ResultYear + YNm - 1
                    Else
                        Dim YNm As Integer = MonthsPastYearEnd \ 12
                        ResultYear = ResultYear + YNm

                    End If
                End If
            End If
        Else
            ' Going back exactly Month months lands on December of the previous year, so 2021/3
            ' minus 3 gives 2020/12.
            If Math.Abs(Diffs) = Month Then
                ResultMonth = 12
                ResultYear = Year - 1
            ElseIf Math.Abs(Diffs) > Month Then
                ' MonthPls is negative here. VB's Mod keeps the dividend's sign and \ truncates
                ' toward zero, so 2021/3 minus 15 gives MonthPls = -12, month 12 + 0 = 12 and year
                ' 2020 + (-1) = 2019; minus 5 gives MonthPls = -2, month 10, and the year stays
                ' 2020.
                Dim MonthPls As Integer = Month + Diffs
                ResultYear = Year - 1
                ResultMonth = 12 + (MonthPls Mod 12)


                If Math.Abs(MonthPls / 12) >= 1 Then
                    Dim ExtraYears As Integer = MonthPls \ 12
                    ResultYear = ResultYear + ExtraYears
                Else

                End If
            Else
                ' Going back fewer months than Month, or a Diffs of 0, stays in the same year.
                ResultMonth = Month + Diffs
                ResultYear = Year
            End If
        End If
        Year = ResultYear
        Month = ResultMonth
        Return ResultYear & "/" & ResultMonth
    End Function
    ''' <summary>
    ''' Does the same shift as DateCalc without changing the caller's variables. For a positive
    ''' total, 2020/11 plus 14 gives (24 Mod 12) + 1 = 1 and 2020 + 24 \ 12 = 2022.
    ''' </summary>
    Private Function DateCalcM(Year As Integer, Month As Integer, Diffs As Integer) As String
        Dim ResultMonth As Integer = 0
        Dim ResultYear As Integer = 0

        If Month + Diffs < 1 Then
            If Month + Diffs = 0 Then
                ResultMonth = 12
                ResultYear = Year - 1
            Else
                ' Example: 2021/3 minus 5 gives month 12 - (2 Mod 12) = 10 and year 2021 +
                ' Floor(-3 / 12) = 2020; minus 15 gives month 12 and Floor(-13 / 12) = -2, so
                ' 2019/12.
                ResultMonth = 12 - (Math.Abs(Month + Diffs) Mod 12)
                ResultYear = Year + Math.Floor((Month + Diffs - 1) / 12)
            End If
        Else
            ResultMonth = ((Month + Diffs - 1) Mod 12) + 1
            ResultYear = Year + (Month + Diffs - 1) \ 12
        End If

        Return ResultYear & "/" & ResultMonth
    End Function

    ''' <summary>
    ''' Values 0 to 2 are the same numbers DayType uses, which adds only Local = 4.
    ''' </summary>
    Public Enum CalendarStyle As Integer
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    Public Enum DayType As Integer
        Local = 4
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    ''' <summary>
    ''' The month enums number months 1 to 12, the same values Calendar.GetMonth returns, so a month
    ''' number converts directly to its member.
    ''' </summary>
    Public Enum GregorianMonth As Integer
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

    Public Enum HijriMonth As Integer
        المحرّم = 1
        صفر = 2
        ربيع_الأول = 3
        ربيع_الثاني = 4
        جمادى_الأولى = 5
        جمادى_الآخرة = 6
        رجب = 7
        شعبان = 8
        رمضان = 9
        شوّال = 10
        ذو_القعدة = 11
        ذو_الحجة = 12
    End Enum

    Public Enum JalaliMonth As Integer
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

    Public Enum TitleMode As Integer
        Full = 0
        Brief = 1
    End Enum

    Public Enum ViewMode As Integer
        Month = 0
        Year = 1
        Decade = 2
        Century = 3
    End Enum

    ''' <summary>
    ''' Saturday = 1 agrees with DayNumber; None = 8 lies outside that 1 to 7 range, and the Hijri
    ''' and Jalali weekday enums have no such member.
    ''' </summary>
    Public Enum WeekDayGregorian As Integer
        Saturday = 1
        Sunday = 2
        Monday = 3
        Tuesday = 4
        Wednesday = 5
        Thursday = 6
        Friday = 7
        None = 8
    End Enum

    Public Enum WeekdayHijri As Integer
        السَّبْتْ = 1
        الأَحَد = 2
        الإِثْنَيْنْ = 3
        الثُّلاَثَاءْ = 4
        الأَرْبِعَاء = 5
        الْخَمِيْسْ = 6
        الْجُمْعَة = 7
    End Enum

    Public Enum WeekdayJalali As Integer
        شنبه = 1
        یکشنبه = 2
        دوشنبه = 3
        سه_شنبه = 4
        چهارشنبه = 5
        پنجشنبه = 6
        جمعه = 7
    End Enum
End Class
