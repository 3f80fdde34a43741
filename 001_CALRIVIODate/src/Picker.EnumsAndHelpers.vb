' Holds the calendar enumerations the picker shares, together with helpers for its month view. The
' resize handler rescales the "today" highlight on the day buttons. Now reads the current month
' and year in the Gregorian, Hijri and Jalali calendars and passes the pair for CalenderType to
' CurMonth. Two routines move a year and month by a signed number of months and return the result
' as unpadded "year/month" text.
Imports System.Globalization

Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    Public Delegate Sub DayClickEventHandler(ByVal sender As Object, ByVal e As EventArgs)

  #Region "Enumerations"

    ''' <summary>
    ''' Numbers the days from Saturday 1 to Friday 7, the same values DayNumber returns for day
    ''' names, with None at 8.
    ''' </summary>
    Public Enum WeekDayGregorian
        Saturday = 1
        Sunday
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        None
    End Enum

    Public Enum GregorianMonth
        January = 1
        February
        March
        April
        May
        June
        July
        August
        September
        October
        November
        December
    End Enum


    ''' <summary>
    ''' Starts at 1 so each value equals its 1-based month number.
    ''' </summary>
    Public Enum HijriMonth
        المحرّم = 1
        صفر
        ربيع_الاول
        ربيع_الاخر
        جمادى_الاولى
        جمادى_الأخرة
        رجب
        شعبان
        رمضان
        شوّال
        ذو_القعدة
        ذو_الحجة
    End Enum

    Public Enum TitleMode
        Full
        Brief
    End Enum

    Public Enum ViewMode
        Month
        Year
        Decade
        Century
    End Enum

    Public Enum JalaliMonth
        فروردین = 1
        اردیبهشت
        خرداد
        تیر
        مرداد
        شهریور
        مهر
        آبان
        آذر
        دی
        بهمن
        اسفند
    End Enum

    ''' <summary>
    ''' The explicit values put Hijri at 1 and Jalali at 2, the same numbers DayType uses for those
    ''' names.
    ''' </summary>
    Public Enum CalendarStyle
        Gregorian
        Jalali = 2
        Hijri = 1

    End Enum

    ''' <summary>
    ''' Uses the CalendarStyle numbers for the three calendars and adds Local at 4.
    ''' </summary>
    Public Enum DayType
        Local = 4
        Gregorian = 0
        Jalali = 2
        Hijri = 1

    End Enum

    Public Enum WeekdayJalali
        شنبه = 1
        یکشنبه
        دوشنبه
        سه_شنبه
        چهارشنبه
        پنجشنبه
        جمعه
    End Enum

    Public Enum WeekdayHijri
        السَّبْتْ = 1
        الأَحَد
        الإِثْنَيْنْ
        الثُّلاَثَاءْ
        الأَرْبِعَاء
        الْخَمِيْسْ
        الْجُمْعَة
    End Enum

  #End Region

    ''' <summary>
    ''' Runs whenever the day table or the control is resized. Each image is kept 4 pixels smaller
    ''' than its button in both dimensions. Only a button whose Tag equals DToday's Tag shows the
    ''' today image; every other button has its image cleared and its base hidden.
    ''' </summary>
    Private Sub CheckImage() Handles tblDays.Resize, Me.Resize
        Dim i As Integer
        For i = 1 To 42
            Dim btn As GlassButton = tblDays.Controls.Item("DM" & i)
            ' Buttons are found by the names DM1 upward, so the first missing name ends the whole
            ' pass.
            If btn Is Nothing Then
                Exit Sub
            Else
                btn.ImageSize = New Size(btn.Width - 4, btn.Height - 4)
                If tblDays.Controls.Item("DM" & i).Tag = DToday.Tag Then
                    btn.ShowBase = GlassButton.MB_ShowBase.TransparentColor
                    btn.Image = My.Resources.TodaysS
                Else
                    btn.ShowBase = GlassButton.MB_ShowBase.Hide
                    btn.Image = Nothing
                End If
            End If
        Next i
    End Sub


    Private Sub Now()
        ' Returning to today clears the month offset before the month is redrawn.
        MonthDif = 0
        ' Month and year come from each calendar (Gregorian through en-US text, converted to
        ' Integer on assignment).
        CurrentMonthGr = Date.Now.ToString("MM", enCul.DateTimeFormat)
        ' The Hijri date is moved by _HijriCorrection days before the month and year are read, so
        ' the correction can also move month and year boundaries.
        CurrentMonthHj = hjCal.GetMonth(Date.Now.AddDays(_HijriCorrection))
        CurrentMonthJa = faCal.GetMonth(Date.Now)

        CurrentYearGr = Date.Now.ToString("yyyy", enCul.DateTimeFormat)
        CurrentYearHj = hjCal.GetYear(Date.Now.AddDays(_HijriCorrection))
        CurrentYearJa = faCal.GetYear(Date.Now)

        ' A CalenderType outside the three styles skips CurMonth, so the view is not redrawn.
        If Me.CalenderType = CalendarStyle.Gregorian Then
            CurMonth(CurrentYearGr, CurrentMonthGr)
        ElseIf Me.CalenderType = CalendarStyle.Hijri Then
            CurMonth(CurrentYearHj, CurrentMonthHj)
        ElseIf Me.CalenderType = CalendarStyle.Jalali Then
            CurMonth(CurrentYearJa, CurrentMonthJa)
        End If
    End Sub

    Private Sub SetFonts()
        Me.DToday.Font = Me.TitleFont
        Me.DMonth.Font = Me.SubtitleFont
        btnT.Font = Me.TitleFont
        btnToday.Font = Me.SubtitleFont

        M1.Font = Me.MonthNameFont
        M2.Font = Me.MonthNameFont
        M3.Font = Me.MonthNameFont
        M4.Font = Me.MonthNameFont
        M5.Font = Me.MonthNameFont
        M6.Font = Me.MonthNameFont
        M7.Font = Me.MonthNameFont
        M8.Font = Me.MonthNameFont
        M9.Font = Me.MonthNameFont
        M10.Font = Me.MonthNameFont
        M11.Font = Me.MonthNameFont
        M12.Font = Me.MonthNameFont
    End Sub

    ''' <summary>
    ''' Only these exact English or Arabic names are matched; any other text gives 0, not the None
    ''' value.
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
        ElseIf dayname = "Thursday" Or dayname = "الخمیس" Or dayname = "الخميس" Then
            Return 6
        ElseIf dayname = "Friday" Or dayname = "الجمعة" Then
            Return 7
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Adds Diffs months, writes the result back through both ByRef arguments and returns it as
    ''' text. Example: 2020/11 plus 14 gives R = 13 and month 1; because 13/12 is over 1, the year
    ''' becomes 2022.
    ''' </summary>
    Private Function DateCalc(ByRef Year As Integer, ByRef Month As Integer, ByVal Diffs As Integer) As String
        Dim m As Integer = 0
        Dim y As Integer = 0

        If Diffs > 0 Then
            If Diffs + Month <= 12 Then
                m = Diffs + Month
                y = Year
            Else
                Dim R As Integer = Diffs - (12 - Month)
                y = Year + 1
                m = R Mod 12
                ' A remainder of 0 means December. For 2020/11 plus 25, R = 24, and the step below
                ' subtracts one year, giving 2022/12.
                If m = 0 Then m = 12
                If R / 12 > 1 Then
                    If R Mod 12 = 0 Then
                        Dim b As Integer = R \ 12
                        y = y + b - 1
                    Else
                        Dim b As Integer = R \ 12
                        y = y + b
                    End If
                End If
            End If
        Else
            If Math.Abs(Diffs) = Month Then
                m = 12
                y = Year - 1
            ElseIf Math.Abs(Diffs) > Month Then
                ' VB Mod keeps the dividend's sign, so 12 plus R Mod 12 is a month from 1 to 12.
                ' For 2020/3 minus 26, R = -23 gives month 1, and -23 \ 12 truncates to -1, giving
                ' 2018/1.
                Dim R As Integer = Month + Diffs
                y = Year - 1
                m = 12 + R Mod 12
                If Math.Abs(R / 12) >= 1 Then
                    Dim b As Integer = R \ 12
                    y = y + b
                End If
            Else
                ' Diffs of 0 also lands here and leaves the date unchanged.
                m = Month + Diffs
                y = Year

            End If
        End If

        Year = y
        Month = m
        Return y & "/" & m
    End Function

    ''' <summary>
    ''' Does the same shift as DateCalc by direct arithmetic, and its arguments are left unchanged.
    ''' Example: 2020/3 minus 5 gives Month + Diffs = -2, month 12 - 2 = 10, and year 2020 +
    ''' Floor(-3/12) = 2019.
    ''' </summary>
    Private Function DateCalcM(ByVal Year As Integer, ByVal Month As Integer, ByVal Diffs As Integer) As String
        Dim m As Integer = 0
        Dim y As Integer = 0

        If (Month + Diffs) < 1 Then
            If (Month + Diffs) = 0 Then
                m = 12
                y = Year - 1
            Else
                m = 12 - (Math.Abs(Month + Diffs) Mod 12)
                y = Year + (Math.Floor((Month + Diffs - 1) / 12))
            End If
        Else
            ' Working with 0-based months lets Mod and integer division wrap cleanly. For example,
            ' 2020/11 plus 3 gives 13, month 2 and year 2021.
            m = ((Month + Diffs - 1) Mod 12) + 1
            y = Year + (Month + Diffs - 1) \ 12

        End If
        Return y & "/" & m
    End Function

End Class
