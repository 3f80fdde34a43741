' Lays out one month in the control's 42-cell day grid (DM1 to DM42, six rows of seven). MakeCal
' writes each day of the month into the grid, then can pad the blank cells before and after it
' with the previous and next month's days. It then colors the weekday columns set as holidays and
' finishes by calling CheckImage. Each filled cell gets the day number in Text and a
' year/month/day string with two-digit month and day in Tag. The padding steps find blank cells by
' empty Text, so cells not written for this month must have empty text when the method runs. The
' number of days in a neighbouring month comes from the Gregorian, Hijri or SunCalendar calendar,
' chosen by CalenderType.
Imports System.Globalization

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' fd is combined with WeekStartDay to choose the cell for day 1. days is how many consecutive
    ''' cells get day numbers, and year and month are written into every Tag.
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)
        Dim MonthExtra As Integer
        ' Only the block matching WeekStartDay runs. Each block places day i in cell i + fd - k,
        ' where k is 1 in the Saturday block and rises by one per block to 7 in the Friday block.
        ' When WeekStartDay is greater than fd, the added 7 keeps day 1 in the first row instead
        ' of giving a zero or negative cell number.
        If WeekStartDay = WeekDayGregorian.Saturday Then
            ' Example for the Else branch of this block: fd = 3 puts day 1 in DM3 and day 31 in
            ' DM33.
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 1)).Text = Format(i, "00")
                    ' Month 7 and day 5 give the text 05 and a Tag ending in /07/05. The padding
                    ' cells further down use the same Tag layout.
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 1)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 1)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 1)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 1)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 1)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 1)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 1)).ForeColor = _ThisMonthDayColor
                Next
            End If

        End If

        If WeekStartDay = WeekDayGregorian.Sunday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 2)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 2)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 2)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 2)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 2)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 2)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 2)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 2)).ForeColor = _ThisMonthDayColor
                Next
            End If

        End If

        If WeekStartDay = WeekDayGregorian.Monday Then
            ' Example: if fd is 1 and this branch is taken, day 1 goes to DM(1 + 7 + 1 - 3) = DM6
            ' and day 30 goes to DM35.
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 3)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 3)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 3)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 3)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 3)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 3)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 3)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 3)).ForeColor = _ThisMonthDayColor
                Next
            End If

        End If

        If WeekStartDay = WeekDayGregorian.Tuesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 4)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 4)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 4)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 4)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 4)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 4)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 4)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 4)).ForeColor = _ThisMonthDayColor
                Next
            End If

        End If

        If WeekStartDay = WeekDayGregorian.Wednesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 5)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 5)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 5)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 5)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 5)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 5)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 5)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 5)).ForeColor = _ThisMonthDayColor
                Next
            End If
        End If

        If WeekStartDay = WeekDayGregorian.Thursday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 6)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 6)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 6)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 6)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 6)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 6)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 6)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 6)).ForeColor = _ThisMonthDayColor
                Next
            End If
        End If

        If WeekStartDay = WeekDayGregorian.Friday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 7)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 7)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 7)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + 7 + fd - 7)).ForeColor = _ThisMonthDayColor
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" + CStr(i + fd - 7)).Text = Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 7)).Tag = CStr(year) & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" + CStr(i + fd - 7)).Font = _DaysFont
                    tblDays.Controls("DM" + CStr(i + fd - 7)).ForeColor = _ThisMonthDayColor
                Next
            End If
        End If

        ' Looks for any cell that now has text. If the placement above wrote nothing, the method
        ' returns before padding, holiday coloring and CheckImage.
        Dim first_of_mounth As Boolean = False
        Dim kk As Integer = 1
        For kk = 1 To 42
            If tblDays.Controls("DM" + CStr(kk)).Text <> "" Then
                first_of_mounth = True
                Exit For
            End If
        Next

        If first_of_mounth = False Then Return

        ' The current month's days are written one after another from the first-day cell. So the
        ' blank cells among DM1 to DM10 are the leading cells before day 1, and their count is how
        ' many previous-month days to show.
        If ShowPrevMonth Then
            Dim LastDayShow As Integer

            For i = 1 To 10
                If tblDays.Controls("DM" + CStr(i)).Text = "" Then LastDayShow = LastDayShow + 1
            Next

            ' DateCalcM with -1 gives a slash-separated string. Its first two parts are read as
            ' the year and month whose length is looked up below, and they are reused in the
            ' padded cells' Tags.
            Dim strs() As String = DateCalcM(year, month, -1).Split("/"c)

            MonthExtra = 0
            If CalenderType = CalendarStyle.Gregorian Then
                MonthExtra = DateTime.DaysInMonth(CInt(strs(0)), CInt(strs(1)))

            ElseIf CalenderType = CalendarStyle.Hijri Then
                MonthExtra = arCul.DateTimeFormat.Calendar.GetDaysInMonth(CInt(strs(0)), CInt(strs(1)))

            Else
                MonthExtra = SunCalendar.SunCalendar.DaysInMonth(CInt(strs(0)), CInt(strs(1)))
            End If

            ' Fills the leading blanks with the last days of that month in order. With 3 blanks
            ' and a 30-day month, DM1 to DM3 get 28, 29 and 30, and their Tags carry the
            ' neighbouring year and month.
            For i = 1 To LastDayShow
                tblDays.Controls("DM" + CStr(i)).Text = CStr(MonthExtra - LastDayShow + i)
                tblDays.Controls("DM" + CStr(i)).Tag = strs(0) & "/" & Format(CInt(strs(1)), "00") & "/" & Format(MonthExtra - LastDayShow + i, "00")
                tblDays.Controls("DM" + CStr(i)).ForeColor = _LastMonthDaysColor
                tblDays.Controls("DM" + CStr(i)).Font = _PrevMonthDaysFont
            Next
        End If

        If ShowNextMonth Then
            Dim FirstdayShow As Integer

            ' DateCalc with 1 gives the slash-separated year and month that go into the trailing
            ' cells' Tags.
            Dim strs() As String = DateCalc(year, month, 1).Split("/"c)

            MonthExtra = 0
            If CalenderType = CalendarStyle.Gregorian Then
                MonthExtra = DateTime.DaysInMonth(CInt(strs(0)), CInt(strs(1)))

            ElseIf CalenderType = CalendarStyle.Hijri Then
                MonthExtra = arCul.DateTimeFormat.Calendar.GetDaysInMonth(CInt(strs(0)), CInt(strs(1)))

            Else
                MonthExtra = SunCalendar.SunCalendar.DaysInMonth(CInt(strs(0)), CInt(strs(1)))
            End If

            ' Counts blank cells from DM42 back to DM29. As long as the month's last day sits at
            ' DM28 or later, these are the trailing cells after it.
            For i = 42 To 29 Step -1
                If tblDays.Controls("DM" + CStr(i)).Text = "" Then FirstdayShow = FirstdayShow + 1
            Next

            ' Numbers the trailing blanks from 01 upward. If the month ends in DM33, FirstdayShow
            ' is 9 and DM34 to DM42 receive 01 to 09.
            For i = 1 To FirstdayShow
                tblDays.Controls("DM" + CStr(42 - FirstdayShow + i)).Text = Format(i, "00")
                tblDays.Controls("DM" + CStr(42 - FirstdayShow + i)).Tag = strs(0) & "/" & Format(CInt(strs(1)), "00") & "/" & Format(i, "00")
                tblDays.Controls("DM" + CStr(42 - FirstdayShow + i)).ForeColor = _NextMonthDaysColor
                tblDays.Controls("DM" + CStr(42 - FirstdayShow + i)).Font = _NextMonthDaysFont
            Next
        End If

        ' Colors one weekday column in all six rows. The column is the holiday's distance from
        ' WeekStartDay plus one, wrapping after 7. This runs after padding, so it also overrides
        ' the previous- and next-month colors in that column.
        If Not FirstHoliday = WeekDayGregorian.None Then
            If FirstHoliday >= WeekStartDay Then
                ' Example: a holiday two above the start day gives column 3, so DM3, DM10 and so
                ' on up to DM38 are colored.
                Dim hdx1 As Integer = FirstHoliday - WeekStartDay + 1
                For hdx As Integer = 0 To 5
                    tblDays.Controls("DM" + CStr(hdx1 + hdx * 7)).ForeColor = _HolidaysColor
                Next
            Else
                ' The holiday is earlier than the start day, so it wraps to the end of the row. A
                ' holiday one below the start gives 7 - 1 + 1 = 7, the last column.
                Dim hdx1 As Integer = 7 - WeekStartDay + FirstHoliday + 1
                For hdx As Integer = 0 To 5
                    tblDays.Controls("DM" + CStr(hdx1 + hdx * 7)).ForeColor = _HolidaysColor
                Next
            End If

        End If

        ' Same column calculation for the second holiday. If it equals the first holiday, the same
        ' column is simply colored again.
        If Not SecondHoliday = WeekDayGregorian.None Then
            If SecondHoliday >= WeekStartDay Then
                Dim hdx1 As Integer = SecondHoliday - WeekStartDay + 1
                For hdx As Integer = 0 To 5
                    tblDays.Controls("DM" + CStr(hdx1 + hdx * 7)).ForeColor = _HolidaysColor
                Next
            Else
                Dim hdx1 As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For hdx As Integer = 0 To 5
                    tblDays.Controls("DM" + CStr(hdx1 + hdx * 7)).ForeColor = _HolidaysColor
                Next
            End If
        End If

        ' Runs last, after every cell's text, tag, font and color for this month have been set,
        ' including the holiday colors.
        CheckImage()
    End Sub

End Class
