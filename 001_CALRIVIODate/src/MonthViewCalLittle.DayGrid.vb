' Lays out one month on a grid of 42 cell controls named DM1 to DM42 inside tblDays, read as six
' rows of seven columns. MakeCal shifts the month's days so that day 1 falls in the column of its
' weekday relative to WeekStartDay. If at least one cell got text, it fills the blank cells before
' and after the month from the adjacent months when ShowPrevMonth or ShowNextMonth is set. It then
' paints the FirstHoliday and SecondHoliday columns with _holidaysColor and calls CheckImage. The
' blank-cell counts assume every cell arrives empty, so the grid must be cleared before each call.
Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' fd is the weekday of the month's first day, compared with WeekStartDay as a number, and days
    ''' is the month length; year and month are only written into the Tags. Each day i goes to cell
    ''' DM(i + fd - k), where k is a per-branch constant that rises from 1 in the Saturday branch to
    ''' 7 in the Friday branch. Seven more is added when WeekStartDay is greater than fd.
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)
        Dim finish As Boolean = False

        ' For example, in the Saturday branch with fd = 3 and no wrap, day 1 goes to DM3 (1 + 3 -
        ' 1) and day 30 to DM32. In the Monday branch with the wrap and fd = 2, day 1 goes to DM7
        ' (1 + 7 + 2 - 3).
        If WeekStartDay = WeekDayGregorian.Saturday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 1).Text = Format(i, "00")
                    ' The visible text is zero-padded to two digits and the Tag holds the full
                    ' date as year/MM/dd, so month 7, day 5 ends in "/07/05". The same four
                    ' assignments repeat in every branch below with only the offset changed.
                    tblDays.Controls("DM" & i + 7 + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 1).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 1).ForeColor = _thisMonthDayColor
                Next
            Else
                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 1).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")

                    tblDays.Controls("DM" & i + fd - 1).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 1).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Sunday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 2).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 2).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 2).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 2).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 2).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 2).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Monday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 3).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 3).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 3).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 3).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 3).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 3).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Tuesday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 4).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 4).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 4).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 4).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 4).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 4).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Wednesday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 5).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 5).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 5).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 5).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 5).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 5).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Thursday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 6).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 6).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 6).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 6).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 6).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 6).ForeColor = _thisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Friday Then
            If WeekStartDay > fd Then

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 7).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 7).Font = _daysFont
                    tblDays.Controls("DM" & i + 7 + fd - 7).ForeColor = _thisMonthDayColor
                Next
            Else

                For i As Integer = 1 To days
                    tblDays.Controls("DM" & i + fd - 7).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 7).Font = _daysFont
                    tblDays.Controls("DM" & i + fd - 7).ForeColor = _thisMonthDayColor
                Next
            End If
        End If

        ' Scans all 42 cells for any text. If every cell is still blank, no day was placed and the
        ' routine returns before the adjacent-month fill, the holiday coloring and CheckImage.
        For i As Integer = 1 To 42
            If tblDays.Controls("DM" & i).Text <> "" Then
                finish = True
                Exit For
            End If
        Next

        If finish = False Then Exit Sub
        If ShowPrevMonth Then
            Dim h As Integer = 0
            ' The blank cells among DM1 to DM10 are counted as h, and the fill below then treats
            ' them as DM1 to DMh, the leading cells borrowed from the previous month.
            For i As Integer = 1 To 10
                If tblDays.Controls("DM" & i).Text = "" Then
                    h += 1
                End If
            Next
            ' DateCalcM with -1 yields the previous month as a slash-separated string whose first
            ' two parts are read as year and month. The month length then comes from the calendar
            ' chosen by CalenderType, with SunCalendar used for any style other than Gregorian or
            ' Hijri.
            Dim prevMonth As String = DateCalcM(year, month, -1)
            Dim sprevMonth() As String = prevMonth.Split("/"c)
            Dim DaysInPrevMonth As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                DaysInPrevMonth = DateTime.DaysInMonth(CInt(sprevMonth(0)), CInt(sprevMonth(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                DaysInPrevMonth = _hjCal.GetDaysInMonth(CInt(sprevMonth(0)), CInt(sprevMonth(1)))
            Else
                DaysInPrevMonth = CALRIVIO.Date.SunCalendar.SunCalendar.DaysInMonth(CInt(sprevMonth(0)), CInt(sprevMonth(1)))
            End If

            ' The last h days of the previous month fill DM1 to DMh in order, so a 30-day month
            ' with h = 3 shows 28, 29 and 30. This text is not zero-padded, unlike the current
            ' month's, while the day in the Tag is padded.
            For i As Integer = 1 To h
                tblDays.Controls("DM" & i).Text = CStr(DaysInPrevMonth - h + i)
                tblDays.Controls("DM" & i).Tag = sprevMonth(0) & "/" & Format(CInt(sprevMonth(1)), "00") & "/" & Format(DaysInPrevMonth - h + i, "00")
                tblDays.Controls("DM" & i).ForeColor = _lastMonthDaysColor
                tblDays.Controls("DM" & i).Font = _prevMonthDaysFont

            Next
        End If
        If ShowNextMonth Then
            Dim h As Integer = 0
            Dim nextMonth As String = DateCalc(year, month, 1)
            Dim snextMonth() As String = nextMonth.Split("/"c)
            Dim DaysInNextMonth As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                DaysInNextMonth = DateTime.DaysInMonth(CInt(snextMonth(0)), CInt(snextMonth(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                DaysInNextMonth = _hjCal.GetDaysInMonth(CInt(snextMonth(0)), CInt(snextMonth(1)))
            Else
                DaysInNextMonth = CALRIVIO.Date.SunCalendar.SunCalendar.DaysInMonth(CInt(snextMonth(0)), CInt(snextMonth(1)))
            End If

            ' The blank cells from DM29 to DM42, the last two rows, are counted as h. The fill
            ' below assumes they run without a gap up to DM42.
            For i As Integer = 42 To 29 Step -1
                If tblDays.Controls("DM" & i).Text = "" Then
                    h += 1
                End If
            Next

            ' Cells DM(43 - h) through DM42 get days 01 to h. If the current month ends in DM33,
            ' then h = 9 and DM34 to DM42 show 01 to 09.
            For i As Integer = 1 To h
                tblDays.Controls("DM" & (42 - h + i)).Text = Format(i, "00")
                tblDays.Controls("DM" & (42 - h + i)).Tag = snextMonth(0) & "/" & Format(CInt(snextMonth(1)), "00") & "/" & Format(i, "00")
                tblDays.Controls("DM" & (42 - h + i)).ForeColor = _nextMonthDaysColor
                tblDays.Controls("DM" & (42 - h + i)).Font = _nextMonthDaysFont

            Next
        End If

        ' Holiday coloring runs after the adjacent-month fill, so in a holiday column it also
        ' replaces _lastMonthDaysColor and _nextMonthDaysColor.
        If FirstHoliday <> WeekDayGregorian.None Then
            If FirstHoliday >= WeekStartDay Then
                ' The column is the holiday's weekday counted from WeekStartDay, and the Else
                ' branch wraps past the end of the week. Using plain numbers as an illustration,
                ' WeekStartDay 3 with FirstHoliday 7 gives column 5, and WeekStartDay 3 with
                ' FirstHoliday 1 gives 7 - 3 + 1 + 1 = 6.
                Dim column As Integer = FirstHoliday - WeekStartDay + 1
                ' Six passes step by 7 down the column, so column 5 colors DM5, DM12, DM19, DM26,
                ' DM33 and DM40.
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & column + i * 7).ForeColor = _holidaysColor
                Next
            Else
                Dim column As Integer = 7 - WeekStartDay + FirstHoliday + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & column + i * 7).ForeColor = _holidaysColor
                Next
            End If

        End If
        ' SecondHoliday uses the same column formula independently, so two equal holidays simply
        ' color the same column twice.
        If SecondHoliday <> WeekDayGregorian.None Then
            If SecondHoliday >= WeekStartDay Then
                Dim column As Integer = SecondHoliday - WeekStartDay + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & column + i * 7).ForeColor = _holidaysColor
                Next
            Else
                Dim column As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & column + i * 7).ForeColor = _holidaysColor
                Next
            End If

        End If

        ' CheckImage runs only after every cell's text, Tag, font and color are final. It is
        ' skipped by the early return when the grid stayed blank.
        CheckImage()
    End Sub
End Class
