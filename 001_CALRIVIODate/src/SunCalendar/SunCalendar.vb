Imports System.Globalization
Namespace SunCalendar
Public Module SunCalendar
    Enum DateFormat
        ShortDate = 1
        LongDate = 2
    End Enum
    Enum DateType
        yyyymmdd = 0
        yymmdd = 1
        yyyymd = 2
        yymd = 3
    End Enum
    ''' <summary>
    ''' ShamsiForamt prints these names through ToString for the long format, so the member names
    ''' are the output.
    ''' </summary>
    Enum MonthName
        فروردين = 1
        ارديبهشت = 2
        خرداد = 3
        تير = 4
        مرداد = 5
        شهريور = 6
        مهر = 7
        آبان = 8
        آذر = 9
        دي = 10
        بهمن = 11
        اسفند = 12
    End Enum
    ''' <summary>
    ''' Numbering runs from 1 (شنبه) to 7 (جمعه), the same as ShamsiWeekDay_number and DayOfWeek.
    ''' The member names become output text through ToString, so renaming a member changes the
    ''' returned strings. The underscore in سه_شنبه is printed as a space.
    ''' </summary>
    Enum DayName
        شنبه = 1
        يکشنبه = 2
        دوشنبه = 3
        سه_شنبه = 4
        چهارشنبه = 5
        پنجشنبه = 6
        جمعه = 7
    End Enum
    Enum ShSplit
        Year = 1
        Month = 2
        Day = 3
    End Enum
    Enum ShSplitTime
        Hour = 1
        Minute = 2
        Second = 3
    End Enum

    ''' <summary>
    ''' Days before each Gregorian month: row 0 for a 365-day year, row 1 for a 366-day year. Index
    ''' 2 holds 59 or 60, the days in January and February.
    ''' </summary>
    Private gSumOfDays(,) As Integer = {{0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334, 365}, {0, 31, 60, 91, 121, 152, 182, 213, 244, 274, 305, 335, 366}}
    ''' <summary>
    ''' Days before each Persian month: six 31-day months, then five of 30, then Esfand. Index 7 is
    ''' 216 (6 × 31 + 30). The last column is 365 or 366.
    ''' </summary>
    Private hSumOfDays(,) As Integer = {{0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 365}, {0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 366}}

    ''' <summary>
    ''' Shared state. ShamsiForamt writes these fields, and DayOfYear and DayOfWeek read them, so
    ''' they must be set before either is called.
    ''' </summary>
    Dim Year As Integer
    Dim Month As Integer
    Dim Day As Integer
    'اين تابع با رسيدن يک تاريخ هجری شمسی از نوع رشته ای صحت آن را مشخص مي کند
    Function IsShamsi(ByVal shdate As String) As Boolean
        Dim KabiseYear As Boolean
        Dim flug As String : flug = "y"
        Dim y, m, d, p1 As String
        Dim pos As Integer
        Dim i As Integer
        y = "" : m = "" : d = ""
        shdate = Trim(shdate)
        If shdate.Length >= 8 And shdate.Length <= 10 Then
            For i = 1 To Len(shdate)
                p1 = Mid(shdate, i, 1)
                ' Clearing p1 stops one slash from also being taken as the month separator in the
                ' same pass. Everything after the second slash becomes d. Text with no slashes
                ' leaves all three parts empty, Val turns them into 0, and the date is rejected.
                If p1 = "/" And flug = "y" Then y = Mid(shdate, 1, i - 1) : p1 = "" : pos = i
                If Len(y) > 0 Then flug = "m"
                If p1 = "/" And flug = "m" Then m = Mid(shdate, pos + 1, i - (pos + 1)) : p1 = "" : pos = i
                If Len(m) > 0 Then flug = "d"
                If flug = "d" Then d = Mid(shdate, pos + 1, Len(shdate) - pos) : p1 = "" : pos = i : Exit For
            Next i

            If Val(y) >= 1331 And Val(m) >= 1 And Val(m) <= 12 Then
                If Val(m) <= 6 And Val(m) >= 1 Then
                    If Val(d) >= 1 And Val(d) <= 31 Then
                        IsShamsi = True
                    Else
                        IsShamsi = False
                    End If
                ElseIf Val(m) <= 11 And Val(m) >= 6 Then
                    If Val(d) >= 1 And Val(d) <= 30 Then
                        IsShamsi = True
                    Else
                        IsShamsi = False
                    End If
                ElseIf Val(m) = 12 Then
                    KabiseYear = IsKabiseh(CInt(Val(y)))
                    If KabiseYear = False Then
                        If Val(d) >= 1 And Val(d) <= 29 Then
                            IsShamsi = True
                        Else
                            IsShamsi = False
                        End If
                    Else
                        If Val(d) >= 1 And Val(d) <= 30 Then
                            IsShamsi = True
                        Else
                            IsShamsi = False
                        End If
                    End If
                End If

            Else
                IsShamsi = False
            End If
        Else
            IsShamsi = False
        End If

    End Function

    '‫اين تابع مشخص مي کند که يک تاريخ هجری شمسی کبيسه است يا خير
    Function IsKabiseh(ByVal shdate As String) As Boolean
        Dim year As String
        year = Mid(shdate, 1, 4)
        If IsShamsiStyle(shdate) = True Then
            ' The same 33-year rule as the Integer overload; for example, 1399 and 1403 are leap.
            IsKabiseh = IsKabiseh(CInt(year))
        Else
            ' Invalid input shows a message box and returns False.
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
        End If
    End Function

    '‫اين تابع نام اولين روز هفته مربوط به يک ماه از يک تاريخ هجری شمسی را باز مي گرداند
    Function FirstDayNameOfMonth(ByVal SunDate As String) As String
        ' Keeps the yyyy/mm/ prefix.
        Dim ShDate As String = Mid(SunDate, 1, 8) & "01"
        Select Case ShamsiWeekDay_number(ShDate)
            Case 1
                Return DayName.شنبه.ToString
            Case 2
                Return DayName.يکشنبه.ToString
            Case 3
                Return DayName.دوشنبه.ToString
            Case 4
                Return "سه شنبه"
            Case 5
                Return DayName.چهارشنبه.ToString
            Case 6
                Return DayName.پنجشنبه.ToString
            Case 7
                Return DayName.جمعه.ToString
            Case Else
                Return String.Empty
        End Select
    End Function

    '‫اين تابع نام اولين روز هفته سال را باز مي گرداند
    Function FirstDayNameOfYear(ByVal SunDate As String) As String
        ' Keeps the first five characters ("yyyy/") and appends 01/01.
        Dim ShDate As String = Mid(SunDate, 1, 5) & "01/01"
        Select Case ShamsiWeekDay_number(ShDate)
            Case 1
                Return DayName.شنبه.ToString
            Case 2
                Return DayName.يکشنبه.ToString
            Case 3
                Return DayName.دوشنبه.ToString
            Case 4
                Return "سه شنبه"
            Case 5
                Return DayName.چهارشنبه.ToString
            Case 6
                Return DayName.پنجشنبه.ToString
            Case 7
                Return DayName.جمعه.ToString
            Case Else
                Return String.Empty
        End Select


    End Function

    'اگر يک تاريخ هجری شمسی از نوع رشته ای باشد با فراخوانی اين تابع قسمت ‫year آن جدا مي شود
    Function ShamsiYear(ByVal shdate As String) As String
        Dim retdate As String = ""
        If IsShamsiStyle(shdate) = True Then
            retdate = Mid(shdate, 1, 4)
        Else
            retdate = ""
        End If

        Return retdate
    End Function

    'اگر يک تاريخ هجری شمسی از نوع رشته ای باشد با فراخوانی اين تابع قسمت ‫month آن جدا مي شود
    Function ShamsiMonth(ByVal shdate As String) As String
        Dim retdate As String = ""
        If IsShamsiStyle(shdate) = True Then
            retdate = Mid(shdate, 6, 2)
        Else
            retdate = ""
        End If
        Return retdate
    End Function

    'اگر يک تاريخ هجری شمسی از نوع رشته ای باشد با فراخوانی اين تابع قسمت ‫day آن جدا مي شود
    Function ShamsiDay(ByVal shdate As String) As String
        Dim retdate As String = ""
        If IsShamsiStyle(shdate) = True Then
            retdate = Mid(shdate, 9, 2)
        Else
            retdate = ""
        End If

        Return retdate
    End Function

    Private Function DayOfYear() As Integer
        ' Month − 1 indexes the cumulative table. For example, Month 7 and Day 10 give 186 + 10 =
        ' 196.
        If IsKabiseh(Year) = True Then
            Return hSumOfDays(1, Month - 1) + Day
        Else
            Return hSumOfDays(0, Month - 1) + Day
        End If
    End Function

    Private Function DayOfWeek() As Integer
        ' Counts days relative to a 1376 base, adding one day for each Integer-rule leap year from
        ' 1380 up to Year − 1. Example: 1381/01/01 gives 5 + 1 = 6, and 1380 is not leap, so the
        ' result is 6 (پنجشنبه).
        Dim y As Integer = Year - 1376 + DayOfYear()
        Dim i As Integer
        If Year > 1380 Then
            For i = 1380 To Year - 1
                If IsKabiseh(i) = True Then _
                y += 1
            Next 'i
        Else
            For i = Year To 1380
                If IsKabiseh(i) = True Then _
                y -= 1
            Next 'i
        End If
        ' VB Mod keeps the sign of y, so a negative remainder is shifted up by 7. A remainder of 0
        ' is returned as 7.
        DayOfWeek = y Mod 7
        If DayOfWeek < 0 Then DayOfWeek += 7
        If DayOfWeek = 0 Then Return 7 Else Return DayOfWeek
    End Function

    'اين تابع سال جاری را برمي گرداند
    Function ShamsiCurrentYear() As String
        ' Relies on the yyyy/mm/dd positions of the short format.
        Dim p As String = shamsi(DateFormat.ShortDate)
        Return Mid(p, 1, 4)
    End Function

    'اين تابع ماه جاری را برمي گرداند
    Function ShamsiCurrentMonth() As String
        Dim p As String = shamsi(DateFormat.ShortDate)
        Return Mid(p, 6, 2)
    End Function

    'اين تابع روز جاری را برمي گرداند
    Function ShamsiCurrentDay() As String
        Dim p As String = shamsi(DateFormat.ShortDate)
        Return Mid(p, 9, 2)
    End Function

    'اين تابع از روی شماره جاری ماه از يک تاريخ هجری شمسی, نام آن را برمي گرداند
    Function ShamsiMonthName(ByVal shdate As String) As String
        Dim r As String = ""
        Dim p As Double
        If IsShamsiStyle(shdate) = True Then
            ' IsShamsiStyle has already limited the month to 1 to 12, so one of the branches below
            ' always matches.
            r = Val(ShamsiMonth(shdate))
            p = Val(r)
            If p = 1 Then
                r = "فروردين"
            ElseIf p = 2 Then
                r = "ارديبهشت"
            ElseIf p = 3 Then
                r = "خرداد"
            ElseIf p = 4 Then
                r = "تير"
            ElseIf p = 5 Then
                r = "مرداد"
            ElseIf p = 6 Then
                r = "شهريور"
            ElseIf p = 7 Then
                r = "مهر"
            ElseIf p = 8 Then
                r = "آبان"
            ElseIf p = 9 Then
                r = "آذر"
            ElseIf p = 10 Then
                r = "دي"
            ElseIf p = 11 Then
                r = "بهمن"
            ElseIf p = 12 Then
                r = "اسفند"
            End If

        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
        End If
        Return r
    End Function

    'اين تابع نام ماه جاری را برمي گرداند
    Function ShamsiCurrentMonthName() As String
        Dim r As String = Mid(shamsi(DateFormat.ShortDate), 6, 2)
        Dim p As Double
        p = Val(r)
        If p = 1 Then
            r = "فروردين"
        ElseIf p = 2 Then
            r = "ارديبهشت"
        ElseIf p = 3 Then
            r = "خرداد"
        ElseIf p = 4 Then
            r = "تير"
        ElseIf p = 5 Then
            r = "مرداد"
        ElseIf p = 6 Then
            r = "شهريور"
        ElseIf p = 7 Then
            r = "مهر"
        ElseIf p = 8 Then
            r = "آبان"
        ElseIf p = 9 Then
            r = "آذر"
        ElseIf p = 10 Then
            r = "دي"
        ElseIf p = 11 Then
            r = "بهمن"
        ElseIf p = 12 Then
            r = "اسفند"
        End If
        Return r
    End Function

    'اين تابع روز هفته يک تاريخ هجری شمسی را به صور رشته اي باز مي گرداند(ماه - سه شنبه و غيره)
    Function ShamsiWeekDay(ByVal shdate As String) As String
        Dim num, add_days, s, y1, m, d As Double
        Dim rtn As String = ""
        If IsShamsiStyle(shdate) = True Then
            y1 = Mid(shdate, 1, 4)
            m = Mid(shdate, 6, 2) - 1
            d = Mid(shdate, 9, 2)
            y1 -= 1331
            y1 *= 365
            For i As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                If IsKabiseh(i) Then y1 += 1
            Next
            If m <= 6 Then
                s = m * 31
            End If
            If Val(m) >= 7 And Val(m) <= 11 Then
                s = 186
                add_days = (m - 6) * 30
            End If
            If m = 12 Then
                s = 186
                add_days = (m - 6) * 30
                add_days += 29
            End If
            num = y1 + d + s + add_days
            ' Remainder 0 maps to 6, 1 maps to 7, and 2 to 6 map to 1 to 5. For example, day 1
            ' (1331/01/01) gives 7, which is جمعه.
            rtn = num Mod 7 - 1
            If num Mod 7 - 1 = -1 Then rtn = 6
            If num Mod 7 - 1 = 0 Then rtn = 7
            rtn = Val(rtn)
            Select Case rtn
                Case "1"
                    rtn = "شنبه"
                Case "2"
                    rtn = "یکشنبه"
                Case "3"
                    rtn = "دوشنبه"
                Case "4"
                    rtn = "سه شنبه"
                Case "5"
                    rtn = "چهارشنبه"
                Case "6"
                    rtn = "پنجشنبه"
                Case "7"
                    rtn = "جمعه"
            End Select
        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
        End If
        Return rtn
    End Function

    'اين تابع مشخص مي کند که روز جاری هفته چندشنبيه است و بر اين مبنا عدد آن را برمي گرداند
    Function ShamsiCurrentWeekDay() As Integer
        ' The DayName numbering: System.DayOfWeek plus two (Sunday 2, Friday 7), Saturday wraps to 1.
        If CInt(Date.Now.DayOfWeek + 2) < 8 _
        Then _
        Return CInt(Date.Now.DayOfWeek + 2) _
        Else _
        Return 1
    End Function

    'اين تابع يک تاريخ شمسی را دريافت نموده و آن را به صورت متغير زمانی روز برمي گرداند
    Function Shamsi2Day(ByVal shdate As String) As Long
        Dim num, add_days, s, y1, m, d As Double
        Dim rtn As Long
        ' Day number counted from 1952/03/20, where 1331/01/01 is day 1 and 1332/02/05 is day 401
        ' (365 + 31 + 5). Invalid input shows a message box and returns 0.
        If IsShamsiStyle(shdate) = True Then
            y1 = Mid(shdate, 1, 4)
            m = Mid(shdate, 6, 2) - 1
            d = Mid(shdate, 9, 2)
            y1 -= 1331
            y1 *= 365
            ' One day more for each leap year from 1331 up to the year before. For 1336 that is
            ' 5 years and 1333, adding 1.
            For i As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                If IsKabiseh(i) Then y1 += 1
            Next
            ' m counts the months already elapsed: 31 days each for up to six months, then 186
            ' plus 30 for each month beyond the sixth.
            If m <= 6 Then
                s = m * 31
            End If
            If Val(m) >= 7 And Val(m) <= 11 Then
                s = 186
                add_days = (m - 6) * 30
            End If
            If m = 12 Then
                s = 186
                add_days = (m - 6) * 30
                add_days += 29
            End If
            num = y1 + d + s + add_days
            rtn = num
        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
        End If

        Return rtn

    End Function

    ' اين تابع نام روز جاری هفته را باز مي گرداند
    Function ShamsiWeekDayName() As String
        Dim r As String = ""
        Dim d As String = CStr(CInt(Date.Now.DayOfWeek + 1))
        Dim day As String
        ' Shifts to Persian numbering. Saturday (6) becomes 7 + 1 = 8, which wraps to 1 (شنبه),
        ' and Sunday (0) becomes 2.
        If (CDbl(d) + 1) >= 8 Then day = 1 Else day = CDbl(d) + 1
        Select Case day
            Case "1"
                r = "شنبه"
            Case "2"
                r = "يکشنبه"
            Case "3"
                r = "دوشنبه"
            Case "4"
                r = "سه شنبه"
            Case "5"
                r = "چهار شنبه"
            Case "6"
                r = "پنجشنبه"
            Case "7"
                r = "جمعه"
        End Select

        Return r
    End Function

    'اين تابع با محاسبه تفاضل دو تاريخ شمسی تعداد روزهای بين آن دو را برمي گرداند
    Function ShamsiDiff(ByVal shdate1 As String, ByVal shdate2 As String) As Long
        Dim s1, s2 As Long
        ' Invalid dates count as day 0. A positive result means shdate1 is the later date.
        s1 = Shamsi2Day(shdate1)
        s2 = Shamsi2Day(shdate2)
        Return s1 - s2
    End Function

    'اين تابع يک تاريخ ميلادی را به تاريخ هجری شمسی تبديل نموده و برمي گرداند
    Function Miladi2Shamsi(ByVal mdate As String) As String
        Dim FinalDay As Double
        Dim Year As Double
        Dim FinalString As String = ""
        Dim FinalMonth As String = ""
        Dim FinalDayNumber As String = ""
        Dim shdate As String
        If IsDate(mdate) Then
            ' Uses the same year and month split as the private shamsi function, applied to this
            ' date instead of today. Keep the copies in step.
            FinalDay = DateDiff("d", "1952/03/20", mdate)
            Do While FinalDay > 365
                FinalDay -= 365
                If IsKabiseh(CInt(Val(Year) + 1331)) Then FinalDay -= 1


                Year += 1
            Loop
            Year += 1331
            If Val(FinalDay) <= 186 Then

                FinalString = (FinalDay \ 31) + 1
                FinalMonth = FinalDay Mod 31
                If Val(FinalMonth) = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 31


            End If


            If Val(FinalDay) >= 187 And FinalDay <= 336 Then
                FinalDay = FinalDay - 186
                FinalString = FinalDay \ 30
                FinalMonth = FinalDay Mod 30
                If FinalMonth = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 30
                FinalString = Val(FinalString) + 7
            End If

            If Val(FinalDay) >= 337 Then
                FinalString = 12
                FinalMonth = FinalDay - 336
            End If
            shdate = (Year - 1) & "/01/01"
            If Val(FinalString) = 0 And Val(FinalMonth) = 31 Then
                FinalString = 12
                If IsKabiseh(shdate) Then FinalString = 12 : Year = Val(Year) - 1 : FinalMonth = 30 _
                Else _
                FinalMonth = 29 : FinalString = 12 : Year = Val(Year) - 1
            End If


            If Val(FinalString) = 12 And Val(FinalMonth) = 31 Then
                FinalString = 12
                FinalMonth = 30
            End If
            If Val(FinalString) <= 9 Then FinalString = "0" & FinalString
            If Val(FinalMonth) <= 9 Then FinalMonth = "0" & FinalMonth
            shdate = Year & "/" & FinalString & "/" & FinalMonth
            Miladi2Shamsi = shdate
        Else
            MsgBox(mdate & " is not a valid Hijri Miladi date.", MsgBoxStyle.Critical, "Shamsi")
            Return ""
        End If

    End Function

    'اين تابع يک تاريخ ميلادی را به تاريخ طولانی شمسی تبديل نموده و برمي گرداند
    Function Miladi2ShamsiLong(ByVal mdate As String) As String
        Dim FinalDay As Double
        Dim Year As Double
        Dim FinalString As String = ""
        Dim FinalMonth As String = ""
        Dim FinalDayNumber As String = ""
        Dim shdate As String
        If IsDate(mdate) Then
            ' The same steps as Miladi2Shamsi give yyyy/mm/dd, which ShamsiForamt writes out long.
            FinalDay = DateDiff("d", "1952/03/20", mdate)
            Do While FinalDay > 365
                FinalDay -= 365
                If IsKabiseh(CInt(Val(Year) + 1331)) Then FinalDay -= 1


                Year += 1
            Loop
            Year += 1331
            If Val(FinalDay) <= 186 Then

                FinalString = (FinalDay \ 31) + 1
                FinalMonth = FinalDay Mod 31
                If Val(FinalMonth) = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 31


            End If


            If Val(FinalDay) >= 187 And FinalDay <= 336 Then
                FinalDay = FinalDay - 186
                FinalString = FinalDay \ 30
                FinalMonth = FinalDay Mod 30
                If FinalMonth = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 30
                FinalString = Val(FinalString) + 7
            End If

            If Val(FinalDay) >= 337 Then
                FinalString = 12
                FinalMonth = FinalDay - 336
            End If
            shdate = (Year - 1) & "/01/01"
            If Val(FinalString) = 0 And Val(FinalMonth) = 31 Then
                FinalString = 12
                If IsKabiseh(shdate) Then FinalString = 12 : Year = Val(Year) - 1 : FinalMonth = 30 _
                Else _
                FinalMonth = 29 : FinalString = 12 : Year = Val(Year) - 1
            End If


            If Val(FinalString) = 12 And Val(FinalMonth) = 31 Then
                FinalString = 12
                FinalMonth = 30
            End If
            If Val(FinalString) <= 9 Then FinalString = "0" & FinalString
            If Val(FinalMonth) <= 9 Then FinalMonth = "0" & FinalMonth
            shdate = Year & "/" & FinalString & "/" & FinalMonth
            Miladi2ShamsiLong = ShamsiForamt(shdate, DateFormat.LongDate)
        Else
            MsgBox(mdate & " is not a valid Hijri Miladi date.", MsgBoxStyle.Critical, "Shamsi")
            Return ""
        End If

    End Function

    'اين تابع يک تاريخ شمسی را به تاريخ ميلادی تبديل نموده و برمي گرداند
    Function Shamsi2Miladi(ByVal shdate As String) As String
        Dim rtn As String = ""
        Dim days As Double
        ' Day 0 of Shamsi2Day is this date. So 1331/01/01 (day 1) maps to 1952/03/21, and
        ' 1332/01/01 (day 366) maps to 1953/03/21.
        Dim dateMiladi As System.DateTime = Date.Parse("1952/03/20", New CultureInfo("en-US"))
        ' Input that is not in yyyy/mm/dd form returns an empty string with no message box.
        If IsShamsiStyle(shdate) Then
            days = Shamsi2Day(shdate)
            ' Assigning the Date to a String formats it with the current culture.
            rtn = DateAdd(DateInterval.Day, days, dateMiladi)
        End If
        Return rtn
    End Function

    'اين تابع يک تاريخ هجری شمسی را دريافت نموده و ابتدا آن را به صورت متغير تاريخ روز درآورده و مقدار روز مشخص شده را با آن جمع زده و نتيجه را برمي گرداند
    Function ShamsiIncrease(ByVal shdate As String, ByVal amount As Long) As String
        Dim FinalDay As Double
        Dim Year As Double = 0
        Dim FinalString As String = ""
        Dim FinalMonth As String = ""
        Dim shdate1 As String = ""
        Dim days As Double
        If IsShamsiStyle(shdate) Then
            ' Converts to a day number, adds amount, then splits it back with the same steps as
            ' shamsi.
            days = Shamsi2Day(shdate)
            days += amount
            FinalDay = days
            Do While FinalDay > 365
                FinalDay -= 365
                If IsKabiseh(CInt(Val(Year) + 1331)) Then FinalDay -= 1


                Year += 1
            Loop
            Year += 1331
            If Val(FinalDay) <= 186 Then

                FinalString = (FinalDay \ 31) + 1
                FinalMonth = FinalDay Mod 31
                If Val(FinalMonth) = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 31


            End If


            If Val(FinalDay) >= 187 And FinalDay <= 336 Then
                FinalDay = FinalDay - 186
                FinalString = FinalDay \ 30
                FinalMonth = FinalDay Mod 30
                If FinalMonth = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 30
                FinalString = Val(FinalString) + 7
            End If

            If Val(FinalDay) >= 337 Then
                FinalString = 12
                FinalMonth = FinalDay - 336
            End If
            shdate = (Year - 1) & "/01/01"
            If Val(FinalString) = 0 And Val(FinalMonth) = 31 Then
                FinalString = 12
                If IsKabiseh(shdate) Then FinalString = 12 : Year -= 1 : FinalMonth = 30 _
                Else _
                FinalMonth = 29 : FinalString = 12 : Year -= 1
            End If


            If Val(FinalString) = 12 And Val(FinalMonth) = 31 Then
                FinalString = 12
                FinalMonth = 30
            End If
            If Val(FinalString) <= 9 Then FinalString = "0" & FinalString
            If Val(FinalMonth) <= 9 Then FinalMonth = "0" & FinalMonth
            shdate1 = Year & "/" & FinalString & "/" & FinalMonth
            ShamsiIncrease = shdate1
        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            Return ""
        End If

    End Function

    'اين تابع يک تاريخ هجری شمسی را دريافت نموده و ابتدا آن را به صورت متغير تاريخ روز درآورده و مقدار روز مشخص شده را از آن کم کرده و نتيجه را برمي گرداند
    Function ShamsiDecrease(ByVal shdate As String, ByVal amount As Long) As String
        Dim FinalDay As Double
        Dim Year As String = ""
        Dim FinalString As String = ""
        Dim FinalMonth As String = ""
        Dim shdate1 As String = ""
        Dim days As Double
        If IsShamsiStyle(shdate) Then
            days = Shamsi2Day(shdate)
            days -= amount
            FinalDay = days
            Do While FinalDay > 365
                FinalDay -= 365
                If IsKabiseh(CInt(Val(Year) + 1331)) Then FinalDay -= 1


                ' Year is stored as text here, so these sums rely on implicit string-to-number
                ' conversion.
                Year = Val(Year) + 1
            Loop
            Year = Val(Year) + 1331
            If Val(FinalDay) <= 186 Then

                FinalString = (FinalDay \ 31) + 1
                FinalMonth = FinalDay Mod 31
                If Val(FinalMonth) = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 31


            End If


            If Val(FinalDay) >= 187 And FinalDay <= 336 Then
                FinalDay = FinalDay - 186
                FinalString = FinalDay \ 30
                FinalMonth = FinalDay Mod 30
                If FinalMonth = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 30
                FinalString = Val(FinalString) + 7
            End If

            If Val(FinalDay) >= 337 Then
                FinalString = 12
                FinalMonth = FinalDay - 336
            End If
            shdate = (Year - 1) & "/01/01"
            If Val(FinalString) = 0 And Val(FinalMonth) = 31 Then
                FinalString = 12
                If IsKabiseh(shdate) Then FinalString = 12 : Year = Year - 1 : FinalMonth = 30 _
                Else _
                FinalMonth = 29 : FinalString = 12 : Year = Year - 1
            End If


            If Val(FinalString) = 12 And Val(FinalMonth) = 31 Then
                FinalString = 12
                FinalMonth = 30
            End If
            If Val(FinalString) <= 9 Then FinalString = "0" & FinalString
            If Val(FinalMonth) <= 9 Then FinalMonth = "0" & FinalMonth
            shdate1 = Year & "/" & FinalString & "/" & FinalMonth
            ShamsiDecrease = shdate1
        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            Return ""
        End If

    End Function

    'اين تابع يک عدد را به عنوان شماره ماه يک سال از سال هجری شمسی دريافت نموده و نام ماه با آن شماره را برمي گرداند
    Function ShamsiMonthName(ByVal MonthNumber As Long) As String
        Dim r As String = ""
        ' Select compares the Long with the string cases as numbers. A value outside 1 to 12 shows
        ' a message box and returns an empty string.
        MonthNumber = Val(MonthNumber)
        If MonthNumber >= 1 And MonthNumber <= 12 Then
            Select Case MonthNumber
                Case "1"
                    r = "فروردين"
                Case "2"
                    r = "ارديبهشت"
                Case "3"
                    r = "خرداد"
                Case "4"
                    r = "تير"
                Case "5"
                    r = "مرداد"
                Case "6"
                    r = "شهريور"
                Case "7"
                    r = "مهر"
                Case "8"
                    r = "آبان"
                Case "9"
                    r = "آذر"
                Case "10"
                    r = "دي"
                Case "11"
                    r = "بهمن"
                Case "12"
                    r = "اسفند"
            End Select

        Else
            MsgBox(MonthNumber & " is not a valid Montth Number of Year.", MsgBoxStyle.Critical, "Shamsi")
        End If
        Return r
    End Function

    'اين تابع روز هفته يک تاريخ هجری شمسی را به صورت عدد برگشت مي دهد)1 به معنای شنبه و 7 به معنای جمعه(
    Function ShamsiWeekDay_number(ByVal shdate As String) As Integer
        ' Invalid input shows a message box and returns 0.
        Dim num, add_days, s, y1, m, d As Double
        Dim rtn As Integer
        If IsShamsiStyle(shdate) = True Then
            y1 = Mid(shdate, 1, 4)
            m = Mid(shdate, 6, 2) - 1
            d = Mid(shdate, 9, 2)
            y1 -= 1331
            y1 *= 365
            For i As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                If IsKabiseh(i) Then y1 += 1
            Next
            If m <= 6 Then
                s = m * 31
            End If
            If Val(m) >= 7 And Val(m) <= 11 Then
                s = 186
                add_days = (m - 6) * 30
            End If
            If m = 12 Then
                s = 186
                add_days = (m - 6) * 30
                add_days += 29
            End If
            num = y1 + d + s + add_days
            rtn = num Mod 7 - 1
            If num Mod 7 - 1 = -1 Then rtn = 6
            If num Mod 7 - 1 = 0 Then rtn = 7
            rtn = Val(rtn)

        Else
            MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
        End If

        Return rtn

    End Function

    'اين تابع مشخص مي کند که يک سال داده شده از تقويم هجری شمسی کبيسه است يا خير
    Function IsKabiseh(ByVal Year As Integer) As Boolean
        Dim D As Integer
        ' Eight leap years in each 33-year cycle. For example, 1399 Mod 33 = 13, so it is leap;
        ' 1400 Mod 33 = 14, so it is not.
        D = Year Mod 33
        If D = 1 Or D = 5 Or D = 9 Or D = 13 Or D = 17 Or D = 22 Or D = 26 Or D = 30 Then Return True Else Return False
    End Function

    'اين تابع تعداد روزهای يک ماه داده شده را برمي گرداند
    Function DaysInMonth(ByVal year As Integer, ByVal month As Integer) As Integer
        Select Case month
            Case 1 To 6
                Return 31
            Case 7 To 11
                Return 30
            Case Else
                ' Month values outside 1 to 11 land here. A month that is not 12 builds a string
                ' that fails IsShamsiStyle, which shows a message box and returns 29.
                If IsKabiseh(year & "/" & month & "/01") _
                 Then _
                 Return 30 _
                 Else _
                 Return 29
        End Select
    End Function

    'اين تابع تاريخ جاری روز شمسی را برمي گرداند
    Private Function shamsi(ByVal Format As DateFormat)
        Dim PDay1 As Double
        Dim Year As Double
        Dim FinalString As String = ""
        Dim FinalMonth As String = ""
        PDay1 = DateDiff("d", "1952/03/20", Date.Now.ToString)
        ' Strips whole years from the day count since 1952/03/20 (1331/01/01 is day 1), starting
        ' at year 1331. A leap year takes 366 days.
        Do While PDay1 > 365
            PDay1 -= 365
            If IsKabiseh(CInt(Val(Year) + 1331)) Then PDay1 -= 1


            Year += 1
        Loop
        Year += 1331
        Dim shdate As String
        ' PDay1 is now the 1-based day of the year. Here FinalString receives the month and
        ' FinalMonth the day. Example: 40 gives month 2, day 9. 31 gives remainder 0, so the date
        ' steps back to month 1, day 31.
        If Val(PDay1) <= 186 Then

            FinalString = (PDay1 \ 31) + 1
            FinalMonth = PDay1 Mod 31
            If Val(FinalMonth) = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 31


        End If


        ' This branch subtracts 186 first, so its value can never also pass the 337 test below.
        ' Example: 216 becomes 30, which gives remainder 0 and then month 0 + 7 = 7, day 30.
        If Val(PDay1) >= 187 And PDay1 <= 336 Then
            PDay1 -= 186
            FinalString = PDay1 \ 30
            FinalMonth = PDay1 Mod 30
            If FinalMonth = 0 Then FinalString = Val(FinalString) - 1 : FinalMonth = 30
            FinalString = Val(FinalString) + 7
        End If

        ' Counts from 337 onward fall in month 12. For example, 340 gives 12/04.
        If Val(PDay1) >= 337 Then
            FinalString = 12
            FinalMonth = PDay1 - 336
        End If
        shdate = (Year - 1) & "/01/01"
        ' Month 0 with day 31 comes from a day count of 0, left when the loop strips day 366 of a
        ' leap year. It stands for the last day of the previous year: day 30 if that year passes
        ' the string IsKabiseh, otherwise 29.
        If Val(FinalString) = 0 And Val(FinalMonth) = 31 Then
            FinalString = 12
            If IsKabiseh(shdate) Then FinalString = 12 : Year -= 1 : FinalMonth = 30 _
            Else _
            FinalMonth = 29 : FinalString = 12 : Year -= 1
        End If


        ' A count of 367 would otherwise produce day 31 of month 12.
        If Val(FinalString) = 12 And Val(FinalMonth) = 31 Then
            FinalString = 12
            FinalMonth = 30
        End If

        ' Pads to two digits because callers read the month and day at fixed positions 6 and 9.
        If Val(FinalString) <= 9 Then FinalString = "0" & FinalString
        If Val(FinalMonth) <= 9 Then FinalMonth = "0" & FinalMonth
        shdate = Year & "/" & FinalString & "/" & FinalMonth
        Dim rtnval As Object = shdate
        Select Case Format
            Case DateFormat.LongDate
                rtnval = ShamsiForamt(rtnval, DateFormat.LongDate)
            Case DateFormat.ShortDate
                rtnval = ShamsiForamt(rtnval, DateFormat.ShortDate)
        End Select
        Return rtnval
    End Function

    'اين تابع قسمت های مختلف زمان ساعت - دقيقه را از يک رشته زمان دريافت و در مواقع مورد نظر برمي گرداند
    Function TimeSplit(ByVal Time As String, ByVal Split As ShSplitTime) As String
        Dim t As String
        Select Case Time
            Case Else
                ' The Case Else-only Select exists so Exit Select can leave early. Input without
                ' exactly one colon, or a Second request, returns Nothing.
                If Time.Split(CChar(":")).Length <> 2 Then _
                Time = "-1" : Exit Select
                Select Case Split
                    Case ShSplitTime.Hour
                        t = CStr(Time.Split(CChar(":")).GetValue(0))
                    Case ShSplitTime.Minute
                        t = CStr(Time.Split(CChar(":")).GetValue(1))
                End Select
        End Select
        Return t
    End Function


    ' با استفاده از اين تابع مي توان ساعت های 0 تا 9 را به صورت يک رشته و کوچکتر از 10 بدست آورد
    Function TimeFormat(ByVal InTime As String) As String
        Dim rtnStr As String = "---"
        Select Case InTime
            Case Else
                ' Pads hour and minute, so "7:5" becomes "07:05". Any shape other than h:m gives
                ' "---".
                If InTime.Split(CChar(":")).Length <> 2 Then _
                rtnStr = "---" : Exit Select
                If Val(TimeSplit(InTime, ShSplitTime.Hour)) < 10 Then _
                 rtnStr = "0" & Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString _
                Else _
                rtnStr = Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString
                If Val(TimeSplit(InTime, ShSplitTime.Minute)) < 10 Then _
                rtnStr = rtnStr & ":0" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString _
                Else _
                rtnStr = rtnStr & ":" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString
        End Select
        Return rtnStr

    End Function


    ' اين تابع خروجی از نوع بوليين دارد که مقدار تک مشخص مي کند که يک رشته ساعت دارای فرمت صحيح است يا خير
    Function IsTime(ByVal InTime As String) As Boolean
        Select Case InTime
            Case Else
                If InTime.Split(CChar(":")).Length <> 2 Then IsTime = False : Exit Select
                If Not IsNumeric(TimeSplit(InTime, ShSplitTime.Hour)) Or Not IsNumeric(TimeSplit(InTime, ShSplitTime.Minute)) Then IsTime = False : Exit Select
                If CDbl(TimeSplit(InTime, ShSplitTime.Hour)) < 0 Or CDbl(TimeSplit(InTime, ShSplitTime.Hour)) > 23 Or CDbl(TimeSplit(InTime, ShSplitTime.Minute)) < 0 Or CDbl(TimeSplit(InTime, ShSplitTime.Minute)) > 59 Then Return False Else Return True


        End Select
    End Function

    'اين تابع قسمت های مختلف يک تاريخ هجری شمسی را دريافت و در مواقع مورد نظر برمي گرداند
    Function ShamsiSplit(ByVal Shdate As String, ByVal Split As ShSplit) As String
        Dim t As String
        Select Case Shdate
            Case Else
                ' Any shape other than three slash-separated parts returns "-1".
                If Shdate.Split(CChar("/")).Length <> 3 Then _
                t = "-1" : Exit Select
                Select Case Split
                    Case ShSplit.Year
                        t = CStr(Shdate.Split(CChar("/")).GetValue(0))
                    Case ShSplit.Month
                        t = CStr(Shdate.Split(CChar("/")).GetValue(1))
                    Case ShSplit.Day
                        t = CStr(Shdate.Split(CChar("/")).GetValue(2))
                End Select
        End Select
        Return t
    End Function

    'اين تابع دو نوع فرمت متفاوت از نمايش تاريخ را دريافت و به آنها برمي گرداند
    Function ShamsiForamt(ByVal Shdate As String, ByVal Format As DateFormat) As String
        ' Sets the shared Year, Month and Day fields that DayOfWeek reads on the next step. A
        ' malformed date gives -1 for each part.
        Year = Val(ShamsiSplit(Shdate, ShSplit.Year))
        Month = Val(ShamsiSplit(Shdate, ShSplit.Month))
        Day = Val(ShamsiSplit(Shdate, ShSplit.Day))
        Dim rtn As String
        Dim dn As DayName
        Dim mn As MonthName
        Dim dayStr, monthStr As String
        Select Case Format
            Case DateFormat.LongDate
                dn = DayOfWeek()
                mn = Month
                ' The day name is followed by two spaces, then day, month name and year.
                rtn = dn.ToString.Replace("_", " ") & "  " & Day & " " & mn.ToString & " " & Year
            Case DateFormat.ShortDate
                If Month < 10 Then monthStr = "0" & Month.ToString _
                Else _
                monthStr = Month.ToString
                If Day < 10 Then dayStr = "0" & Day.ToString _
                Else _
                dayStr = Day.ToString
                rtn = Year & "/" & monthStr & "/" & dayStr
        End Select


        Return rtn
    End Function

    'اين تابع تاريخ هجری شمسی ورودی را هر قدر که فرمت غير استاندارد داشته باشد، دريافت و آن را استانداردسازی مي کند
    Function ShamsiConvertStayle(ByVal shdate As String) As String
        Dim flug As String : flug = "y"
        Dim y, m, d, p1 As String
        Dim pos As Integer
        y = "" : m = "" : d = ""
        shdate = Trim(shdate)
        For i = 1 To Len(shdate)
            p1 = Mid(shdate, i, 1)
            If p1 = "/" And flug = "y" Then y = Mid(shdate, 1, i - 1) : p1 = "" : pos = i
            If Len(y) > 0 Then flug = "m"
            If p1 = "/" And flug = "m" Then m = Val(Mid(shdate, pos + 1, i - (pos + 1))) : p1 = "" : pos = i
            If Len(m) > 0 Then flug = "d"
            If flug = "d" Then d = Val(Mid(shdate, pos + 1, Len(shdate) - pos)) : p1 = "" : pos = i : Exit For
        Next i
        ' Val removes leading zeros and the parts are then re-padded, so "1399/1/5" becomes
        ' "1399/01/05". The year is left exactly as typed.
        If Val(d) <= 9 Then d = "0" & d
        If Val(m) <= 9 Then m = "0" & m
        Return y & "/" & m & "/" & d
    End Function

    'اين تابع مشخص مي کند که يک تاريخ هجری شمسی دارای فرمت استاندارد (yyyy/mm/dd) است يا خير
    Function IsShamsiStyle(ByVal shdate As String) As Boolean
        Dim YearOk, MonthOk, DayOk As Boolean
        Dim rtn As Boolean
        Dim flug As String : flug = "y"
        Dim y, m, d, p1 As String
        Dim pos As Integer
        Dim i As Integer
        y = "" : m = "" : d = ""
        ' Requires exactly 10 characters split 4/2/2 by slashes. The range test allows day 31 in
        ' every month, because month lengths are checked only by IsShamsi.
        If Len(shdate) = 10 Then
            For i = 1 To Len(shdate)
                p1 = Mid(shdate, i, 1)
                If p1 = "/" And flug = "y" Then y = Mid(shdate, 1, i - 1) : p1 = "" : pos = i
                If Len(y) > 0 Then
                    flug = "m"
                    If Len(y) = 4 Then YearOk = True Else YearOk = False
                End If
                If p1 = "/" And flug = "m" Then m = Mid(shdate, pos + 1, i - (pos + 1)) : p1 = "" : pos = i
                If Len(m) > 0 Then
                    flug = "d"
                    If Len(m) = 2 Then MonthOk = True Else MonthOk = False
                End If
                If flug = "d" Then
                    d = Mid(shdate, pos + 1, Len(shdate) - pos) : p1 = "" : pos = i
                    If Len(d) = 2 Then DayOk = True Else DayOk = False
                    Exit For
                End If
            Next i
            If YearOk And MonthOk And DayOk Then
                If Not (IsNumeric(y) And IsNumeric(m) And IsNumeric(d)) Then Return False
                If CDbl(y) >= 1331 And CDbl(m) >= 1 And CDbl(m) <= 12 And CDbl(d) >= 1 And CDbl(d) <= 31 Then rtn = True
            Else
                rtn = False
            End If
        Else
            rtn = False
        End If
        Return rtn
    End Function

End Module
End Namespace
