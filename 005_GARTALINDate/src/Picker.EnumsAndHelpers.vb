' Maps weekday names to indices 1–7 starting at Saturday, shifts a year/month pair by a signed
' number of months, and declares the calendar, view, month and weekday enumerations of the Picker
' control. Both month-shift functions return the result as "year/month" text. DateCalc also writes
' the result back into its ByRef arguments, while DateCalcM leaves the caller's values unchanged.
' The weekday enums use the same 1–7 numbering that DayNumber returns.
Option Strict On
Partial Public Class Picker
    Inherits UserControl


#Region "گرفتن نام روز ها"


    ''' <summary>
    ''' گرفتن اندیس بر اساس نام روز
    ''' </summary>
    Private Function DayNumber(dayname As String) As Integer
        ' English and Arabic names are compared exactly, and Thursday accepts two Arabic
        ' spellings. A name that matches none falls off the end and returns 0, which no weekday
        ' enum uses.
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
        End If
    End Function

#End Region
    ''' <summary>
    ''' Adds Diffs months to Year/Month, moving back when Diffs is negative, and overwrites both
    ''' ByRef arguments with the result. Month is expected to be in 1–12.
    ''' </summary>
    Private Function DateCalc(ByRef Year As Integer, ByRef Month As Integer, Diffs As Integer) As String
        Dim ResMonth As Integer = 0
        Dim ResYear As Integer = 0
        If Diffs > 0 Then
            If Diffs + Month <= 12 Then
                ResMonth = Diffs + Month
                ResYear = Year
            Else
                ' r counts the months past December of the starting year. Example: Month 10 and
                ' Diffs 27 give r = 25 and month 25 Mod 12 = 1. Since 25 / 12 > 1, the year rises
                ' by 1 + 2 = 3.
                Dim r As Integer = Diffs - (12 - Month)
                ResYear = Year + 1
                ResMonth = r Mod 12
                If ResMonth = 0 Then ResMonth = 12
                ' The / test keeps r up to 12 from adding an extra year. An exact multiple such as
                ' r = 24 lands on December, so one year less than r \ 12 is added.
                If r / 12 > 1 Then
                    If r Mod 12 = 0 Then

                        ResYear += (r \ 12) - 1
                    Else
                        ResYear += r \ 12
                    End If
                End If
            End If
        Else
            ' Going back exactly Month months lands on December of the previous year.
            If Math.Abs(Diffs) = Month Then
                ResMonth = 12
                ResYear = Year - 1
            ElseIf Math.Abs(Diffs) > Month Then
                ' i is negative here. Example: Month 10 and Diffs -23 give i = -13 and month 12 +
                ' (-1) = 11. i \ 12 truncates to -1, so the year drops by 2 in total.
                Dim i As Integer = Month + Diffs

                ResYear = Year - 1
                ResMonth = 12 + i Mod 12
                If Math.Abs(i / 12) >= 1 Then
                    ResYear += i \ 12
                Else

                End If
            Else
                ' Covers Diffs of 0 and backward moves that stay within the same year.
                ResMonth = Month + Diffs
                ResYear = Year
            End If
        End If
        Year = ResYear
        Month = ResMonth
        Return ResYear & "/" & ResMonth
    End Function

    ''' <summary>
    ''' Performs the same shift as DateCalc in closed form and does not change the caller's values.
    ''' </summary>
    Private Function DateCalcM(Year As Integer, Month As Integer, Diffs As Integer) As String
        Dim ResMonth As Integer = 0
        Dim ResYear As Integer = 0
        If Month + Diffs < 1 Then
            If Month + Diffs = 0 Then
                ResMonth = 12
                ResYear = Year - 1
            Else
                ResMonth = 12 - (Math.Abs(Month + Diffs) Mod 12)
                ' Math.Floor rounds toward negative infinity, unlike \, which truncates. Example:
                ' Month + Diffs = -3 gives month 9 and a year change of Floor(-4 / 12) = -1.
                ResYear = CInt(Year + Math.Floor((Month + Diffs - 1) / 12))
            End If
        Else
            ' Subtracting 1 before Mod and adding it back keeps December as 12. Example: Month +
            ' Diffs = 24 gives month 12 and year + 1.
            ResMonth = ((Month + Diffs - 1) Mod 12) + 1
            ResYear = Year + (Month + Diffs - 1) \ 12
        End If
        Return ResYear & "/" & ResMonth
    End Function

    ''' <summary>
    ''' The values are explicit and not in declaration order: Hijri is 1 and Jalali is 2.
    ''' </summary>
    Public Enum CalendarStyle As Integer
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    Public Delegate Sub DayClickEventHandler(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Reuses the CalendarStyle numbers for the three calendars and adds Local as 4.
    ''' </summary>
    Public Enum DayType As Integer
        Local = 4
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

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
    ''' Numbered from Saturday like DayNumber. None (8) lies outside the 1–7 range that DayNumber
    ''' returns.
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
