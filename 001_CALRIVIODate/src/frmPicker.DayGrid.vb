' Fills a 42-cell month grid of controls named DM1 to DM42 inside tblDays, laid out as six rows of
' seven days, for whichever calendar style is selected. MakeCal first places the month's own days
' at an offset set by the first day's weekday and the configured week start. It then optionally
' fills the blank cells before day 1 with the end of the previous month and the blank cells after
' the last day with the start of the next month. Each filled cell's Text holds the day number and
' its Tag holds the date as year/MM/dd. Holiday columns are recolored last, and CheckImage runs
' after the grid is complete.
Imports CALRIVIO.Date.SunCalendar
Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Partial Friend Class frmPicker
    Inherits System.Windows.Forms.Form

    ' The color of the holidays.

#Region "Making Calendar"

    ''' <summary>
    ''' Lays out one month, where fd is the weekday of the month's first day and days is the month's
    ''' length. The previous- and next-month fills find gaps by looking for empty Text, so unused
    ''' cells must already be blank when this is called.
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)
        Dim i, cI As Integer

        ' Grid column, from 1 to 7, where a holiday falls; it is reused for the first and then the
        ' second holiday.
        Dim iHolidayCol As Integer

        ' Set when at least one grid cell holds text. If none does, the method returns before
        ' filling neighbouring months, coloring holidays or calling CheckImage.
        Dim bAny As Boolean = False
        ' Each branch puts day i in cell i + fd - k, where k runs from 1 for a Saturday week start
        ' up to 7 for a Friday week start. When fd is below WeekStartDay, 7 is added so that day 1
        ' lands in the first row instead of before DM1. For example, with k = 1 and fd = 4, day 1
        ' goes to DM4 and day 30 goes to DM33.
        If WeekStartDay = frmPicker.WeekDayGregorian.Saturday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    ' Text is the two-digit day, and the Tag carries the full date so the date can
                    ' be read back from the cell.
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 1))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 1))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 1))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 1))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 1))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 1))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 1))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 1))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Sunday Then
            ' Same layout with k = 2. For instance, fd = 5 puts day 1 in DM4.
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 2))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 2))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 2))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 2))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 2))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 2))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 2))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 2))).ForeColor = _ThisMonthDayColor
                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Monday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 3))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 3))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 3))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 3))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 3))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 3))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 3))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 3))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Tuesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 4))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 4))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 4))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 4))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 4))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 4))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 4))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 4))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Wednesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 5))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 5))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 5))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 5))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 5))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 5))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 5))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 5))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Thursday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 6))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 6))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 6))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 6))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 6))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 6))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 6))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 6))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        ElseIf WeekStartDay = frmPicker.WeekDayGregorian.Friday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 7))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 7))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 7))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + 7 + fd - 7))).ForeColor = _ThisMonthDayColor

                Next i
            Else
                For i = 1 To days
                    tblDays.Controls(String.Concat("DM", (i + fd - 7))).Text = Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 7))).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls(String.Concat("DM", (i + fd - 7))).Font = _DaysFont
                    tblDays.Controls(String.Concat("DM", (i + fd - 7))).ForeColor = _ThisMonthDayColor

                Next i
            End If
        End If

        ' Scans the cells in order and stops at the first non-empty one.
        For cI = 1 To 42
            If tblDays.Controls(String.Concat("DM", cI)).Text <> "" Then
                bAny = True
                Exit For
            End If
        Next cI

        If Not bAny Then Exit Sub
        ' Empty cells among the first ten are counted as the gap before day 1, because the month's
        ' days fill a run of consecutive cells.
        If ShowPrevMonth Then
            Dim ndays As Integer = 0
            For i = 1 To 10
                If tblDays.Controls(String.Concat("DM", i)).Text = "" Then
                    ndays += 1
                End If
            Next
            ' DateCalcM steps one month back and returns a slash-separated date whose first two
            ' parts are used as the year and the month.
            Dim tDate As String = DateCalcM(year, month, -1)
            Dim ar() As String = tDate.Split("/")
            Dim [dim] As Integer = 0


            ' The length of the previous month comes from the selected calendar.
            If CalenderType = CalendarStyle.Gregorian Then
                ' The string parts are passed where integers are expected and rely on implicit
                ' conversion.
                [dim] = DateTime.DaysInMonth(ar(0), ar(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                [dim] = hjCal.GetDaysInMonth(ar(0), ar(1))
            Else
                [dim] = SunCalendar.SunCalendar.DaysInMonth(ar(0), ar(1))
            End If

            ' The gap is filled with the last days of the previous month, counting up to its final
            ' day. With ndays = 3 and dim = 31, cells DM1 to DM3 show 29, 30 and 31. Unlike the
            ' current month's cells, this Text is not zero-padded, while the Tag still is.
            For i = 1 To ndays
                tblDays.Controls(String.Concat("DM", i)).Text = ([dim] - ndays + i)
                tblDays.Controls(String.Concat("DM", i)).Tag = ar(0) & "/" & Format(CInt(ar(1)), "00") & "/" & Format(([dim] - ndays + i), "00")
                tblDays.Controls(String.Concat("DM", i)).ForeColor = _LastMonthDaysColor
                tblDays.Controls(String.Concat("DM", i)).Font = _PrevMonthDaysFont

            Next i

        End If

        If ShowNextMonth Then

            Dim ndays As Integer = 0

            ' DateCalc with 1 gives the following month, split the same way into year and month
            ' parts for the Tags below.
            Dim tDate As String = DateCalc(year, month, 1)
            Dim ar() As String = tDate.Split("/")
            Dim [dim] As Integer = 0

            If CalenderType = CalendarStyle.Gregorian Then
                [dim] = DateTime.DaysInMonth(ar(0), ar(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                [dim] = hjCal.GetDaysInMonth(ar(0), ar(1))
            Else
                [dim] = SunCalendar.SunCalendar.DaysInMonth(ar(0), ar(1))
            End If
            ' Counting runs from DM42 back to DM29 and tallies every empty cell, which gives the
            ' trailing gap after the month's last day.
            For i = 42 To 29 Step -1
                If tblDays.Controls(String.Concat("DM", i)).Text = "" Then
                    ndays += 1
                End If
            Next i


            ' The gap is filled from day 01 onward so that the last cell gets the highest number.
            ' With ndays = 5, cells DM38 to DM42 show 01 to 05.
            For i = 1 To ndays


                tblDays.Controls(String.Concat("DM", (42 - ndays + i))).Text = Format(i, "00")
                tblDays.Controls(String.Concat("DM", (42 - ndays + i))).Tag = ar(0) & "/" & Format(CInt(ar(1)), "00") & "/" & Format(i, "00")
                tblDays.Controls(String.Concat("DM", (42 - ndays + i))).ForeColor = _NextMonthDaysColor
                tblDays.Controls(String.Concat("DM", (42 - ndays + i))).Font = _NextMonthDaysFont

            Next i
        End If

        ' The holiday column is the holiday's position counted from the week start, wrapping past
        ' 7. With WeekStartDay 3 and FirstHoliday 5 the column is 3, so DM3, DM10, DM17, DM24,
        ' DM31 and DM38 are colored. With WeekStartDay 6 and FirstHoliday 2, the else branch gives
        ' 7 - 6 + 2 + 1 = 4.
        If Not FirstHoliday = frmPicker.WeekDayGregorian.None Then
            If FirstHoliday >= WeekStartDay Then
                iHolidayCol = FirstHoliday - WeekStartDay + 1
                For i = 0 To 5
                    ' All six rows are recolored, including cells showing previous- or next-month
                    ' days, so their earlier colors are replaced.
                    tblDays.Controls(String.Concat("DM", (iHolidayCol + (i * 7)))).ForeColor = _HolidaysColor
                Next i
            Else
                iHolidayCol = 7 - WeekStartDay + FirstHoliday + 1
                For i = 0 To 5
                    tblDays.Controls(String.Concat("DM", (iHolidayCol + (i * 7)))).ForeColor = _HolidaysColor
                Next i
            End If
        End If

        ' The second holiday column is found the same way and applied after the first. When both
        ' holidays name the same day, the same cells are simply colored twice.
        If Not SecondHoliday = frmPicker.WeekDayGregorian.None Then
            If SecondHoliday >= WeekStartDay Then
                iHolidayCol = SecondHoliday - WeekStartDay + 1
                For i = 0 To 5
                    tblDays.Controls(String.Concat("DM", (iHolidayCol + (i * 7)))).ForeColor = _HolidaysColor
                Next i
            Else
                iHolidayCol = 7 - WeekStartDay + SecondHoliday + 1
                For i = 0 To 5
                    tblDays.Controls(String.Concat("DM", (iHolidayCol + (i * 7)))).ForeColor = _HolidaysColor
                Next i
            End If
        End If
        ' Reached only when at least one cell holds text, after the grid, the neighbouring-month
        ' cells and the holiday colors are all in place.
        CheckImage()
    End Sub


#End Region


End Class
