Imports System.Globalization

Namespace SunCalendar.Now
    Public Module Current

        Private Enum ShSplitTime
            Hour = 1
            Minute = 2
            Second = 3
        End Enum

        Private Enum ShSplit
            Year = 1
            Month = 2
            Day = 3
        End Enum

#Region " Properties "

        Public ReadOnly Property ShortDate() As String
            Get
                Return shamsi(DateFormat.ShortDate)
            End Get
        End Property

        Public ReadOnly Property LongDate() As String
            Get
                Return shamsi(DateFormat.LongDate)
            End Get
        End Property

        Public ReadOnly Property MonthFirstDayName() As String
            Get
                Return FirstDayNameOfMonth(ShortDate)
            End Get
        End Property

        Public ReadOnly Property MonthFirstDayNum() As String
            Get
                Return FirstDayNumOfMonth(ShortDate)
            End Get
        End Property

        Public ReadOnly Property TodayName() As String
            Get
                Return ShamsiWeekDay(ShortDate)
            End Get
        End Property

        Public ReadOnly Property MonthLength() As Integer
            Get
                Select Case CInt(Mid(ShortDate, 6, 2)) - 1
                    Case 0, 1, 2, 3, 4, 5
                        Return 31
                    Case 6, 7, 8, 9, 10
                        Return 30
                    Case Else
                        If IsKabiseh(ShortDate) = True Then
                            Return 30
                        Else
                            Return 29
                        End If
                End Select
            End Get
        End Property

        Public ReadOnly Property MonthNameS() As String
            Get
                Return ShamsiCurrentMonthName()
            End Get
        End Property

        Public ReadOnly Property DayOfYear() As Integer
            Get
                shamsi(DateFormat.ShortDate) 'sets Year, Month and Day to today
                Return mDayOfYear()
            End Get
        End Property

        Public ReadOnly Property DayOfWeek() As Integer
            Get
                shamsi(DateFormat.ShortDate) 'sets Year, Month and Day to today
                Return mDayOfWeek()
            End Get
        End Property

#End Region

#Region " Current "

        Public ReadOnly Property CurrentYear() As Integer
            Get
                Return ShamsiCurrentYear()
            End Get
        End Property

        Public ReadOnly Property CurrentMonth() As String
            Get
                Return ShamsiCurrentMonth()
            End Get
        End Property

        Public ReadOnly Property CurrentDay() As String
            Get
                Return ShamsiCurrentDay()
            End Get
        End Property

#End Region

#Region " Arrays "

        Private gSumOfDays(,) As Integer = { _
            {0, 31, 59, 90, 120, 151, 181, 212, 243, 273, 304, 334, 365}, _
            {0, 31, 60, 91, 121, 152, 182, 213, 244, 274, 305, 335, 366}}

        Private hSumOfDays(,) As Integer = { _
            {0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 365}, _
            {0, 31, 62, 93, 124, 155, 186, 216, 246, 276, 306, 336, 366}}

        Private Year As Integer
        Private Month As Integer
        Private Day As Integer

#End Region

#Region " Functions (private) "

        Private Function IsShamsi(ByVal shdate As String) As Boolean

            Dim strChar As String
            Dim I As Integer
            Dim Year As String
            Dim Month As String
            Dim Day As String
            Dim Day31 As Boolean
            Dim Kabiseh As Boolean

            '--------------- check for errors ------------------
            Dim strState As String = "y"
            Dim theYear As String = ""
            Day = ""
            Month = ""
            shdate = Trim(shdate)

            If shdate.Length >= 8 And shdate.Length <= 10 Then 'Normal 0000/00/00
                For j As Integer = 1 To Len(shdate)
                    'Get the Character of X string
                    strChar = Mid(shdate, j, 1)
                    'if we found / in string then set flag because we geting the year
                    If strChar = "/" And strState = "y" Then
                        theYear = Mid(shdate, 1, j - 1)
                        strChar = ""
                        I = j
                    End If
                    If Len(theYear) > 0 Then
                        strState = "m"
                    End If
                    'if we found / in string then set flag because we geting the Month
                    If strChar = "/" And strState = "m" Then
                        Month = Mid(shdate, I + 1, j - (I + 1))
                        strChar = ""
                        I = j
                    End If
                    If Len(Month) > 0 Then
                        strState = "d"
                    End If
                    'if we found / in string then set flag because we geting the Day
                    If strState = "d" Then
                        Day = Mid(shdate, I + 1, Len(shdate) - I)
                        strChar = ""
                        I = j
                        Exit For
                    End If
                Next


                Select Case True
                    Case Val(theYear) >= 1331 And Val(Month) >= 1 And Val(Month) <= 12
                        Select Case True
                            Case Val(Month) <= 6 And Val(Month) >= 1
                                If Val(Day) >= 1 And Val(Day) <= 31 Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Case Val(Month) <= 11 And Val(Month) >= 6
                                If Val(Day) >= 1 And Val(Day) <= 30 Then
                                    Return True
                                Else
                                    Return False
                                End If
                            Case Val(Month) = 12
                                'if it is year kabiseh
                                Kabiseh = IsKabiseh(CInt(Val(theYear)))
                                Select Case Kabiseh
                                    Case False
                                        If Val(Day) >= 1 And Val(Day) <= 29 Then
                                            Return True
                                        Else
                                            Return False
                                        End If
                                    Case True
                                        If Val(Day) >= 1 And Val(Day) <= 30 Then
                                            Return True
                                        Else
                                            Return False
                                        End If
                                End Select
                            Case Else
                        End Select
                    Case Else
                        Return False
                End Select
            Else
                Return False
            End If

        End Function

        Private Function IsKabiseh(ByVal shdate As String) As Boolean

            Dim Year As String
            Year = Mid(shdate, 1, 4)

            If IsShamsiStyle(shdate) = True Then
                IsKabiseh = IsKabiseh(CInt(Year))
            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

        End Function


#Region " Weekday Names "

        Private Function FirstDayNameOfMonth(ByVal SunDate As String) As String
            Dim mFirstDay As String = Mid(SunDate, 1, 8) & "01"
            Select Case ShamsiWeekDay_number(mFirstDay) - 1
                Case 0
                    Return DayName.شنبه.ToString
                Case 1
                    Return DayName.يکشنبه.ToString
                Case 2
                    Return DayName.دوشنبه.ToString
                Case 3
                    Return "سه شنبه"
                Case 4
                    Return DayName.چهارشنبه.ToString
                Case 5
                    Return DayName.پنجشنبه.ToString
                Case 6
                    Return DayName.جمعه.ToString
                Case Else
                    Return String.Empty
            End Select
        End Function

        Private Function FirstDayNumOfMonth(ByVal SunDate As String) As String
            Dim mFirstDay As String = Mid(SunDate, 1, 8) & "01"
            Select Case ShamsiWeekDay_number(mFirstDay) - 1
                Case 0
                    Return 1
                Case 1
                    Return 2
                Case 2
                    Return 3
                Case 3
                    Return 4
                Case 4
                    Return 5
                Case 5
                    Return 6
                Case 6
                    Return 7
                Case Else
                    Return String.Empty
            End Select
        End Function

        Private Function FirstDayNameOfYear(ByVal SunDate As String) As String
            Dim mFirstDay As String = Mid(SunDate, 1, 5) & "01/01"
            Select Case ShamsiWeekDay_number(mFirstDay) - 1
                Case 0
                    Return DayName.شنبه.ToString
                Case 1
                    Return DayName.يکشنبه.ToString
                Case 2
                    Return DayName.دوشنبه.ToString
                Case 3
                    Return "سه شنبه"
                Case 4
                    Return DayName.چهارشنبه.ToString
                Case 5
                    Return DayName.پنجشنبه.ToString
                Case 6
                    Return DayName.جمعه.ToString
                Case Else
                    Return String.Empty
            End Select
        End Function

#End Region

#Region " Shamsi Date "

        Private Function ShamsiYear(ByVal shdate As String) As String

            Dim Year As String = ""

            If IsShamsiStyle(shdate) = True Then
                Year = Mid(shdate, 1, 4)
            Else
                Year = ""
            End If

            Return Year

        End Function

        Private Function ShamsiMonth(ByVal shdate As String) As String
            Dim Month As String = ""

            If IsShamsiStyle(shdate) = True Then
                Month = Mid(shdate, 6, 2)
            Else
                Month = ""
            End If

            Return Month

        End Function

        Private Function ShamsiDay(ByVal shdate As String) As String
            Dim Day As String = ""

            If IsShamsiStyle(shdate) = True Then
                Day = Mid(shdate, 9, 2)
            Else
                Day = ""
            End If

            Return Day

        End Function

        Private Function mDayOfYear() As Integer
            If IsKabiseh(Year) Then
                Return hSumOfDays(1, Month - 1) + Day
            Else
                Return hSumOfDays(0, Month - 1) + Day
            End If
        End Function

        Private Function mDayOfWeek() As Integer
            Dim mDay As Integer = Year - 1376 + DayOfYear
            If Year > 1380 Then
                For i As Integer = 1380 To Year - 1
                    If IsKabiseh(i) Then
                        mDay += 1
                    End If
                Next i
            Else
                For i As Integer = Year To 1380
                    If IsKabiseh(i) Then
                        mDay -= 1
                    End If
                Next i
            End If

            Dim mModDay As Integer = (mDay Mod 7)
            If mModDay < 0 Then
                mModDay += 7
            End If

            If mModDay = 0 Then
                Return 7
            Else
                Return mModDay
            End If
        End Function

#End Region

#Region " Current "

        Private Function ShamsiCurrentYear() As String

            Dim mToday As String = CStr(shamsi(DateFormat.ShortDate))
            Return Mid(mToday, 1, 4)

        End Function

        Private Function ShamsiCurrentMonth() As String

            Dim mToday As String = CStr(shamsi(DateFormat.ShortDate))
            Return Mid(mToday, 6, 2)

        End Function

        Private Function ShamsiCurrentDay() As String

            Dim mToday As String = CStr(shamsi(DateFormat.ShortDate))
            Return Mid(mToday, 9, 2)

        End Function

        Private Function ShamsiMonthName(ByVal shdate As String) As String

            Dim Month As String = ""
            If IsShamsiStyle(shdate) = True Then
                Month = Val(ShamsiMonth(shdate))
                Select Case Val(Month)
                    Case Is = 1
                        Month = "فروردين"
                    Case Is = 2
                        Month = "ارديبهشت"
                    Case Is = 3
                        Month = "خرداد"
                    Case Is = 4
                        Month = "تير"
                    Case Is = 5
                        Month = "مرداد"
                    Case Is = 6
                        Month = "شهريور"
                    Case Is = 7
                        Month = "مهر"
                    Case Is = 8
                        Month = "آبان"
                    Case Is = 9
                        Month = "آذر"
                    Case Is = 10
                        Month = "دي"
                    Case Is = 11
                        Month = "بهمن"
                    Case Is = 12
                        Month = "اسفند"
                End Select
            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return Month

        End Function

        Private Function ShamsiCurrentMonthName() As String

            Dim Month As String = Mid(CStr(shamsi(DateFormat.ShortDate)), 6, 2)
            Select Case Val(Month)
                Case Is = 1
                    Month = "فروردين"
                Case Is = 2
                    Month = "ارديبهشت"
                Case Is = 3
                    Month = "خرداد"
                Case Is = 4
                    Month = "تير"
                Case Is = 5
                    Month = "مرداد"
                Case Is = 6
                    Month = "شهريور"
                Case Is = 7
                    Month = "مهر"
                Case Is = 8
                    Month = "آبان"
                Case Is = 9
                    Month = "آذر"
                Case Is = 10
                    Month = "دي"
                Case Is = 11
                    Month = "بهمن"
                Case Is = 12
                    Month = "اسفند"
            End Select

            Return Month

        End Function

        Private Function ShamsiWeekDay(ByVal shdate As String) As String

            Dim Year As Double
            Dim Month As Double
            Dim Day As Double
            Dim Days_Of_Year As Double
            Dim Days_Of_Month As Double
            Dim Days_Of_Day As Double
            Dim All_Days As Double
            Dim strDay As String
            Dim strWeekDayName As String = ""

            If IsShamsiStyle(shdate) = True Then

                'Determine Dates as Double
                Year = CDbl(Mid(shdate, 1, 4))
                Month = CDbl(Mid(shdate, 6, 2)) - 1
                Day = CDbl(Mid(shdate, 9, 2))

                'Convert Year to Days
                Year = Year - 1331
                Year = Year * 365

                'One day more for each leap year before this one
                For X As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                    If IsKabiseh(X) Then
                        Year = Year + 1
                    End If
                Next

                'Convert Month to Days
                If Month <= 6 Then
                    Days_Of_Year = Month * 31
                End If
                If Val(Month) >= 7 And Val(Month) <= 11 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                End If
                If Month = 12 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                    Days_Of_Day = 29
                End If

                'Convert Days to weekday name
                All_Days = Day + Year + Days_Of_Year + Days_Of_Month + Days_Of_Day
                strDay = All_Days Mod 7 - 1
                If All_Days Mod 7 - 1 = -1 Then strDay = 6
                If All_Days Mod 7 - 1 = 0 Then strDay = 7
                strDay = Val(strDay)

                Select Case strDay
                    Case "1"
                        strWeekDayName = "شنبه"
                    Case "2"
                        strWeekDayName = "یکشنبه"
                    Case "3"
                        strWeekDayName = "دوشنبه"
                    Case "4"
                        strWeekDayName = "سه شنبه"
                    Case "5"
                        strWeekDayName = "چهارشنبه"
                    Case "6"
                        strWeekDayName = "پنجشنبه"
                    Case "7"
                        strWeekDayName = "جمعه"
                End Select

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strWeekDayName

        End Function

        Private Function ShamsiCurrentWeekDay() As Integer
            If CInt(DateTime.Now.DayOfWeek) + 1 > 7 Then
                Return 1
            Else
                Return CInt(DateTime.Now.DayOfWeek) + 1
            End If
        End Function

        Private Function Shamsi2Day(ByVal shdate As String) As Long

            Dim Year As Double
            Dim Month As Double
            Dim Day As Double
            Dim Days_Of_Year As Double
            Dim Days_Of_Month As Double
            Dim Days_Of_Day As Double
            Dim All_Days As Double

            If IsShamsiStyle(shdate) = True Then

                'Determine Dates as Double
                Year = CDbl(Mid(shdate, 1, 4))
                Month = CDbl(Mid(shdate, 6, 2)) - 1
                Day = CDbl(Mid(shdate, 9, 2))

                'Convert Year to Days
                Year = Year - 1331
                Year = Year * 365

                'One day more for each leap year before this one
                For X As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                    If IsKabiseh(X) Then
                        Year = Year + 1
                    End If
                Next

                'Convert Month to Days
                If Month <= 6 Then
                    Days_Of_Year = Month * 31
                End If
                If Val(Month) >= 7 And Val(Month) <= 11 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                End If
                If Month = 12 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                    Days_Of_Day = 29
                End If

                All_Days = Day + Year + Days_Of_Year + Days_Of_Month + Days_Of_Day
                Return CLng(All_Days)

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

        End Function

        Private Function ShamsiWeekDayName() As String

            Dim mDayNum As String
            Dim strWeekDayName As String
            mDayNum = CStr(DateTime.Now.DayOfWeek + 1)

            'Convert Days to weekday name
            If mDayNum + 1 >= 8 Then
                strWeekDayName = 1
            Else
                strWeekDayName = mDayNum + 1
            End If

            Select Case strWeekDayName
                Case "1"
                    strWeekDayName = "شنبه"
                Case "2"
                    strWeekDayName = "يکشنبه"
                Case "3"
                    strWeekDayName = "دوشنبه"
                Case "4"
                    strWeekDayName = "سه شنبه"
                Case "5"
                    strWeekDayName = "چهار شنبه"
                Case "6"
                    strWeekDayName = "پنجشنبه"
                Case "7"
                    strWeekDayName = "جمعه"
            End Select

            Return strWeekDayName

        End Function

        Private Function ShamsiDiff(ByVal shdate1 As String, ByVal shdate2 As String) As Long

            Dim mDays1 As Long
            Dim mDays2 As Long

            mDays1 = Shamsi2Day(shdate1)
            mDays2 = Shamsi2Day(shdate2)

            Return mDays1 - mDays2

        End Function

        Private Function Miladi2Shamsi(ByVal mdate As String) As String

            Dim Year As Double
            Dim Day As Double
            Dim shYear As String
            Dim shMonth As String = ""
            Dim shDay As String = ""
            Dim strDate As String = ""

            If IsDate(mdate) = True Then

                'Calculate Days of mdate
                Day = DateDiff("d", "1952/03/20", mdate)


                Do While (Day > 365)
                    Day = Day - 365
                    If IsKabiseh(CInt(Val(Year) + 1331)) Then
                        Day = Day - 1
                    End If
                    Year = Year + 1
                Loop

                Year = Year + 1331

                If Val(Day) <= 186 Then
                    shMonth = (Day \ 31) + 1
                    shDay = Day Mod 31
                    If Val(shDay) = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 31
                    End If
                End If
                If Val(Day) >= 187 And Day <= 336 Then
                    Day = Day - 186
                    shMonth = (Day \ 30)
                    shDay = Day Mod 30
                    If shDay = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 30
                    End If
                    shMonth = Val(shMonth) + 7
                End If
                If Val(Day) >= 337 Then
                    shMonth = 12
                    shDay = Day - 336
                End If

                shYear = CStr(Year - 1) & "/01/01"
                If Val(shMonth) = 0 And Val(shDay) = 31 Then
                    shMonth = 12
                    If IsKabiseh(shYear) Then
                        shMonth = 12
                        Year = Val(Year) - 1
                        shDay = 30
                    Else
                        shDay = 29
                        shMonth = 12
                        Year = Val(Year) - 1
                    End If
                End If

                If Val(shMonth) = 12 And Val(shDay) = 31 Then
                    shMonth = 12
                    shDay = 30
                End If
                If Val(shMonth) <= 9 Then shMonth = "0" & shMonth
                If Val(shDay) <= 9 Then shDay = "0" & shDay
                strDate = Year & "/" & shMonth & "/" & shDay

            Else
                MsgBox(mdate & " is not a valid Hijri Miladi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strDate

        End Function

        Private Function Shamsi2Miladi(ByVal shdate As String) As String

            Dim strDate As String = ""
            Dim Days As Double
            Dim First_Day As Date = "1952/03/20"

            If IsShamsiStyle(shdate) = True Then

                Days = Shamsi2Day(shdate)
                strDate = DateAdd(DateInterval.Day, Days, First_Day)

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strDate

        End Function

        Private Function ShamsiIncrease(ByVal shdate As String, ByVal amount As Long) As String

            Dim Year As Double = 0
            Dim Day As Double
            Dim shYear As String
            Dim shMonth As String = ""
            Dim shDay As String = ""
            Dim strDate As String = ""
            Dim Days As Double

            If IsShamsiStyle(shdate) = True Then

                'Calculate Days
                Days = Shamsi2Day(shdate) + amount
                Day = Days

                Do While (Day > 365)
                    Day = Day - 365
                    If IsKabiseh(CInt(Val(Year) + 1331)) Then
                        Day = Day - 1
                    End If
                    Year = Year + 1
                Loop

                Year = Year + 1331

                If Val(Day) <= 186 Then
                    shMonth = (Day \ 31) + 1
                    shDay = Day Mod 31
                    If Val(shDay) = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 31
                    End If
                End If

                If Val(Day) >= 187 And Day <= 336 Then
                    Day = Day - 186
                    shMonth = (Day \ 30)
                    shDay = Day Mod 30
                    If shDay = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 30
                    End If
                    shMonth = Val(shMonth) + 7
                End If

                If Val(Day) >= 337 Then
                    shMonth = 12
                    shDay = Day - 336
                End If

                shYear = (Year - 1) & "/01/01"
                If Val(shMonth) = 0 And Val(shDay) = 31 Then
                    shMonth = 12
                    If IsKabiseh(shYear) Then
                        shMonth = 12
                        Year = Year - 1
                        shDay = 30
                    Else
                        shDay = 29
                        shMonth = 12
                        Year = Year - 1
                    End If
                End If

                If Val(shMonth) = 12 And Val(shDay) = 31 Then
                    shMonth = 12
                    shDay = 30
                End If

                If Val(shMonth) <= 9 Then
                    shMonth = "0" & shMonth
                End If

                If Val(shDay) <= 9 Then
                    shDay = "0" & shDay
                End If

                strDate = Year & "/" & shMonth & "/" & shDay

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strDate

        End Function

        Private Function ShamsiDecrease(ByVal shdate As String, ByVal amount As Long) As String

            Dim Year As String = ""
            Dim Day As Double
            Dim shYear As String
            Dim shMonth As String = ""
            Dim shDay As String = ""
            Dim strDate As String = ""
            Dim Days As Double

            If IsShamsiStyle(shdate) = True Then

                'Calculate Days
                Days = Shamsi2Day(shdate) - amount
                Day = Days

                Do While (Day > 365)
                    Day = Day - 365
                    If IsKabiseh(CInt(Val(Year) + 1331)) Then
                        Day = Day - 1
                    End If
                    Year = Val(Year) + 1
                Loop

                Year = Val(Year) + 1331

                If Val(Day) <= 186 Then
                    shMonth = (Day \ 31) + 1
                    shDay = Day Mod 31
                    If Val(shDay) = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 31
                    End If
                End If

                If Val(Day) >= 187 And Day <= 336 Then
                    Day = Day - 186
                    shMonth = (Day \ 30)
                    shDay = Day Mod 30
                    If shDay = 0 Then
                        shMonth = Val(shMonth) - 1
                        shDay = 30
                    End If
                    shMonth = Val(shMonth) + 7
                End If

                If Val(Day) >= 337 Then
                    shMonth = 12
                    shDay = Day - 336
                End If

                shYear = (Year - 1) & "/01/01"
                If Val(shMonth) = 0 And Val(shDay) = 31 Then
                    shMonth = 12
                    If IsKabiseh(shYear) Then
                        shMonth = 12
                        Year = Year - 1
                        shDay = 30
                    Else
                        shDay = 29
                        shMonth = 12
                        Year = Year - 1
                    End If
                End If

                If Val(shMonth) = 12 And Val(shDay) = 31 Then
                    shMonth = 12
                    shDay = 30
                End If

                If Val(shMonth) <= 9 Then
                    shMonth = "0" & shMonth
                End If

                If Val(shDay) <= 9 Then
                    shDay = "0" & shDay
                End If

                strDate = Year & "/" & shMonth & "/" & shDay

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strDate

        End Function

        Private Function ShamsiMonthName(ByVal MonthNumber As Long) As String

            Dim Month As String = ""

            MonthNumber = CLng(Val(MonthNumber))

            If MonthNumber >= 1 And MonthNumber <= 12 Then
                Select Case MonthNumber
                    Case Is = "1"
                        Month = "فروردين"
                    Case Is = "2"
                        Month = "ارديبهشت"
                    Case Is = "3"
                        Month = "خرداد"
                    Case Is = "4"
                        Month = "تير"
                    Case Is = "5"
                        Month = "مرداد"
                    Case Is = "6"
                        Month = "شهريور"
                    Case Is = "7"
                        Month = "مهر"
                    Case Is = "8"
                        Month = "آبان"
                    Case Is = "9"
                        Month = "آذر"
                    Case Is = "10"
                        Month = "دي"
                    Case Is = "11"
                        Month = "بهمن"
                    Case Is = "12"
                        Month = "اسفند"
                End Select
            Else
                MsgBox(MonthNumber & " is not a valid Montth Number of Year.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return Month

        End Function

        Private Function ShamsiWeekDay_number(ByVal shdate As String) As Integer

            Dim Year As Double
            Dim Month As Double
            Dim Day As Double
            Dim Days_Of_Year As Double
            Dim Days_Of_Month As Double
            Dim Days_Of_Day As Double
            Dim All_Days As Double
            Dim strDay As Integer

            shdate = ShamsiYear(shdate) & "/" & ShamsiMonth(shdate) & "/01"


            If IsShamsiStyle(shdate) = True Then

                'Determine Dates as Double
                Year = CDbl(Mid(shdate, 1, 4))
                Month = CDbl(Mid(shdate, 6, 2)) - 1
                Day = CDbl(Mid(shdate, 9, 2))

                'Convert Year to Days
                Year = Year - 1331
                Year = Year * 365

                'One day more for each leap year before this one
                For X As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
                    If IsKabiseh(X) Then
                        Year = Year + 1
                    End If
                Next

                'Convert Month to Days
                If Month <= 6 Then
                    Days_Of_Year = Month * 31
                End If
                If Val(Month) >= 7 And Val(Month) <= 11 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                End If
                If Month = 12 Then
                    Days_Of_Year = 186
                    Days_Of_Month = (Month - 6) * 30
                    Days_Of_Day = 29
                End If

                'Convert Days to weekday number
                All_Days = Day + Year + Days_Of_Year + Days_Of_Month + Days_Of_Day
                strDay = All_Days Mod 7 - 1
                If All_Days Mod 7 - 1 = -1 Then strDay = 6
                If All_Days Mod 7 - 1 = 0 Then strDay = 7
                strDay = Val(strDay)

            Else
                MsgBox(shdate & " is not a valid Hijri Shamsi date.", MsgBoxStyle.Critical, "Shamsi")
            End If

            Return strDay

        End Function

#End Region

#End Region

#Region " Enums "

        Private Enum DateType
            yyyymmdd = 0
            yymmdd = 1
            yyyymd = 2
            yymd = 3
        End Enum

        'Output: 1 shanbeh=1,...,7 jom'eh
        Private Enum DayName
            شنبه = 1
            يکشنبه = 2
            دوشنبه = 3
            سه_شنبه = 4
            چهارشنبه = 5
            پنجشنبه = 6
            جمعه = 7
        End Enum

        Private Enum MonthName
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

        Private Enum DateFormat
            ShortDate = 1
            LongDate = 2
        End Enum

#End Region

#Region " Functions shared with CALRIVIO.Date.SunCalendar.[Public] "

        Private Function IsKabiseh(ByVal Year As Integer) As Boolean
            Dim Xyear As Integer = Year Mod 33
            Select Case Xyear
                Case 1, 5, 9, 13, 17, 22, 26, 30
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        Private arCul As New CultureInfo("ar-SA")
        Private enCul As New CultureInfo("en-US")
        Private h As New HijriCalendar
        Private g As New GregorianCalendar(GregorianCalendarTypes.USEnglish)

        Private Function shamsi(ByVal Format As DateFormat)
            Dim Day As Double
            Dim Year As Double
            Dim shYear As String
            Dim shMonth As String = ""
            Dim shDay As String = ""
            Dim shTmp As String

            Day = DateDiff("d", "1952/03/20", DateTime.Now.ToString("yyyy/MM/dd", enCul.DateTimeFormat))

            Do While (Day > 365)
                Day = Day - 365
                If IsKabiseh(CInt(Val(Year) + 1331)) Then
                    Day = Day - 1
                End If
                Year = Year + 1
            Loop

            Year = Year + 1331

            If Val(Day) <= 186 Then
                shMonth = (Day \ 31) + 1
                shDay = Day Mod 31
                If Val(shDay) = 0 Then
                    shMonth = Val(shMonth) - 1
                    shDay = 31
                End If
            End If

            If Val(Day) >= 187 And Day <= 336 Then
                Day = Day - 186
                shMonth = (Day \ 30)
                shDay = Day Mod 30
                If shDay = 0 Then
                    shMonth = Val(shMonth) - 1
                    shDay = 30
                End If
                shMonth = Val(shMonth) + 7
            End If

            If Val(Day) >= 337 Then
                shMonth = 12
                shDay = Day - 336
            End If

            shYear = (Year - 1) & "/01/01"
            If Val(shMonth) = 0 And Val(shDay) = 31 Then
                shMonth = 12
                If IsKabiseh(shYear) Then
                    shMonth = 12
                    Year = Year - 1
                    shDay = 30
                Else
                    shDay = 29
                    shMonth = 12
                    Year = Year - 1
                End If
            End If

            If Val(shMonth) = 12 And Val(shDay) = 31 Then
                shMonth = 12
                shDay = 30
            End If

            If Val(shMonth) <= 9 Then
                shMonth = "0" & shMonth
            End If

            If Val(shDay) <= 9 Then
                shDay = "0" & shDay
            End If

            shTmp = Year & "/" & shMonth & "/" & shDay

            Select Case Format
                Case DateFormat.LongDate
                    shTmp = ShamsiForamt(shTmp, DateFormat.LongDate)
                Case DateFormat.ShortDate
                    shTmp = ShamsiForamt(shTmp, DateFormat.ShortDate)
            End Select

            Return shTmp
        End Function

#End Region

#Region " Functions (Time) "

        Private Function TimeSplit(ByVal Time As String, ByVal Split As ShSplitTime) As String
            Dim OutTime As String

            If Time.Split(CChar(":")).Length <> 2 Then
                Time = "-1"
            Else
                Select Case Split
                    Case ShSplitTime.Hour
                        OutTime = Time.Split(CChar(":")).GetValue(0)
                    Case ShSplitTime.Minute
                        OutTime = Time.Split(CChar(":")).GetValue(1)
                End Select
            End If

            Return OutTime
        End Function

        Private Function TimeFormat(ByVal InTime As String) As String
            Dim OutTime As String = "---"

            If InTime.Split(CChar(":")).Length <> 2 Then
                OutTime = "---"
            Else

                If Val(TimeSplit(InTime, ShSplitTime.Hour)) < 10 Then
                    OutTime = "0" & Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString
                Else
                    OutTime = Val(TimeSplit(InTime, ShSplitTime.Hour)).ToString
                End If

                If Val(TimeSplit(InTime, ShSplitTime.Minute)) < 10 Then
                    OutTime = OutTime & ":0" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString
                Else
                    OutTime = OutTime & ":" & Val(TimeSplit(InTime, ShSplitTime.Minute)).ToString
                End If

            End If

            Return OutTime
        End Function

        Private Function IsTime(ByVal InTime As String) As Boolean

            If InTime.Split(CChar(":")).Length <> 2 Then
                Return False
            End If

            If _
            (CDbl(TimeSplit(InTime, ShSplitTime.Hour)) < 0 Or CDbl(TimeSplit(InTime, ShSplitTime.Hour)) > 23) Or _
            (CDbl(TimeSplit(InTime, ShSplitTime.Minute)) < 0 Or CDbl(TimeSplit(InTime, ShSplitTime.Minute)) > 59) _
            Then
                Return False
            End If

            Return True
        End Function

        Private Function ShamsiSplit(ByVal Shdate As String, ByVal Split As ShSplit) As String
            Dim OutShDate As String

            If Shdate.Split(CChar("/")).Length <> 3 Then
                OutShDate = "-1"
            Else
                Select Case Split
                    Case ShSplit.Year
                        OutShDate = Shdate.Split(CChar("/")).GetValue(0)
                    Case ShSplit.Month
                        OutShDate = Shdate.Split(CChar("/")).GetValue(1)
                    Case ShSplit.Day
                        OutShDate = Shdate.Split(CChar("/")).GetValue(2)
                End Select
            End If

            Return (OutShDate)
        End Function

        Private Function ShamsiForamt(ByVal Shdate As String, ByVal Format As DateFormat) As String
            Dim OutShDate As String

            Year = Val(ShamsiSplit(Shdate, ShSplit.Year))
            Month = Val(ShamsiSplit(Shdate, ShSplit.Month))
            Day = Val(ShamsiSplit(Shdate, ShSplit.Day))

            Select Case Format

                Case DateFormat.LongDate
                    Dim strDay As DayName = DayOfWeek()
                    Dim strMonth As MonthName = Month
                    OutShDate = strDay.ToString.Replace("_", " ") & "  " & Day & " " & strMonth.ToString & " " & Year

                Case DateFormat.ShortDate
                    Dim strMonth As String
                    Dim strDay As String

                    If Month < 10 Then
                        strMonth = "0" & Month.ToString
                    Else
                        strMonth = Month.ToString
                    End If

                    If Day < 10 Then
                        strDay = "0" & Day.ToString
                    Else
                        strDay = Day.ToString
                    End If

                    OutShDate = Year & "/" & strMonth & "/" & strDay

            End Select

            Return OutShDate
        End Function

#End Region

#Region " Function (Shamsi convert style - Supporting SQL DB) "

        Private Function ShamsiConvertStayle(ByVal shdate As String) As String

            Dim strChar As String
            Dim I As Integer
            Dim Year As String
            Dim Month As String
            Dim Day As String

            'check for errors
            Dim strState As String = "y"
            Dim theYear As String = ""
            Day = ""
            Month = ""
            shdate = Trim(shdate)

            For j As Integer = 1 To Len(shdate)
                'Get the Character of X string
                strChar = Mid(shdate, j, 1)
                'if we found / in string then set flag because we geting the year
                If strChar = "/" And strState = "y" Then
                    theYear = Mid(shdate, 1, j - 1)
                    strChar = ""
                    I = j
                End If
                If Len(theYear) > 0 Then
                    strState = "m"
                End If
                'if we found / in string then set flag because we geting the Month
                If strChar = "/" And strState = "m" Then
                    Month = Val(Mid(shdate, I + 1, j - (I + 1)))
                    strChar = ""
                    I = j
                End If
                If Len(Month) > 0 Then
                    strState = "d"
                End If
                'if we found / in string then set flag because we geting the Day
                If strState = "d" Then
                    Day = Val(Mid(shdate, I + 1, Len(shdate) - I))
                    strChar = ""
                    I = j
                    Exit For
                End If
            Next

            'Convert 02 or 03 Month Mark
            If Val(Day) <= 9 Then Day = "0" & Day
            If Val(Month) <= 9 Then Month = "0" & Month


            Return theYear & "/" & Month & "/" & Day

        End Function

        Private Function IsShamsiStyle(ByVal shdate As String) As Boolean

            Dim strChar As String
            Dim I As Integer
            Dim Year As String
            Dim Month As String
            Dim Day As String
            Dim DayOk As Boolean
            Dim Kabiseh As Boolean
            Dim MonthOk As Boolean
            Dim YearOk As Boolean

            '--------------- check for errors ------------------
            Dim strState As String = "y"
            Dim theYear As String = ""
            Day = ""
            Month = ""

            If Len(shdate) = 10 Then 'Normal 0000/00/00
                For j As Integer = 1 To Len(shdate)
                    'Get the Character of X string
                    strChar = Mid(shdate, j, 1)
                    'if we found / in string then set flag because we geting the year
                    If strChar = "/" And strState = "y" Then
                        theYear = Mid(shdate, 1, j - 1)
                        strChar = ""
                        I = j
                    End If
                    If Len(theYear) > 0 Then
                        strState = "m"
                        If Len(theYear) = 4 Then
                            YearOk = True
                        Else
                            YearOk = False
                        End If
                    End If
                    'if we found / in string then set flag because we geting the Month
                    If strChar = "/" And strState = "m" Then
                        Month = Mid(shdate, I + 1, j - (I + 1))
                        strChar = ""
                        I = j
                    End If
                    If Len(Month) > 0 Then
                        strState = "d"
                        If Len(Month) = 2 Then
                            MonthOk = True
                        Else
                            MonthOk = False
                        End If
                    End If
                    'if we found / in string then set flag because we geting the Day
                    If strState = "d" Then
                        Day = Mid(shdate, I + 1, Len(shdate) - I)
                        strChar = ""
                        I = j
                        If Len(Day) = 2 Then
                            DayOk = True
                        Else
                            DayOk = False
                        End If
                        Exit For
                    End If
                Next
                If YearOk = True And MonthOk = True And DayOk = True Then
                    If CDbl(theYear) >= 1331 And _
                    CDbl(Month) >= 1 And _
                    CDbl(Month) <= 12 And _
                    CDbl(Day) >= 1 And _
                    CDbl(Day) <= 31 Then
                        Return True
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If


        End Function

#End Region

    End Module
End Namespace
