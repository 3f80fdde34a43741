' Fills a 42-cell day grid (DM1 to DM42, six rows of seven) with one month of a Gregorian, Hijri
' or Jalali calendar. MakeCal places the month's days from its first weekday and the chosen week
' start. It can then pad the leading and trailing blanks with days of the neighbouring months,
' colours the holiday columns, and calls CheckImage to mark the cell whose Tag matches DToday.
' Each filled cell stores its date in Tag as a year/MM/dd string, and CheckImage compares against
' that string. Now resets the month offset and passes the current year and month of the active
' calendar to CurMonth, while SetFonts applies the configured fonts to the header, the month
' buttons and the grid.
Imports GARTALIN.Windows.Forms
Imports System.Globalization

Partial Public Class Picker
    Inherits UserControl

#Region " [ FUNCTIONS ] "

    ''' <summary>
    ''' Writes days 1 to days of the given month into the grid, then handles neighbouring-month
    ''' padding, holiday colours, header fonts and the today marker, in that order. Only the cells
    ''' for this month are written here. The blank counting further down therefore relies on cells
    ''' from any earlier month already having empty Text.
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)

        ' The branches differ only in the constant subtracted: day i goes to cell i + fd - k,
        ' where k runs from 1 for Saturday to 7 for Friday. For example, in the Sunday branch with
        ' fd = 4, day 1 lands in DM3 and day 10 in DM12.
        If WeekStartDay = WeekDayGregorian.Saturday Then
            ' When the week-start value is greater than fd, 7 is added, which moves every day one
            ' row down. For example, the Saturday branch with fd = 0 puts day 1 in DM7 instead of
            ' DM0.
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 1).Text = Format(i, "00")
                    ' The year/MM/dd Tag is the key that CheckImage matches against DToday.Tag,
                    ' and the neighbouring-month cells use the same form.
                    tblDays.Controls("DM" & i + 7 + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 1).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 1).ForeColor = _ThisMonthDayColor
                    ' The cast requires each DM cell to be a CButton.
                    CType(tblDays.Controls("DM" & i + 7 + fd - 1), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 1).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 1).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 1).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 1), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Sunday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 2).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 2).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 2).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 2), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 2).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 2).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 2).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 2), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Monday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 3).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 3).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 3).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 3), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 3).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 3).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 3).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 3), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Tuesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 4).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 4).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 4).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 4), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 4).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 4).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 4).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 4), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Wednesday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 5).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 5).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 5).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 5), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 5).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 5).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 5).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 5), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Thursday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 6).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 6).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 6).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 6), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 6).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 6).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 6).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 6), CButton).TextAlign = _TextAlignment
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Friday Then
            If WeekStartDay > fd Then
                For i = 1 To days
                    tblDays.Controls("DM" & i + 7 + fd - 7).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + 7 + fd - 7).Font = _DaysFont
                    tblDays.Controls("DM" & i + 7 + fd - 7).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + 7 + fd - 7), CButton).TextAlign = _TextAlignment
                Next
            Else
                For i = 1 To days
                    tblDays.Controls("DM" & i + fd - 7).Text = Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(i, "00")
                    tblDays.Controls("DM" & i + fd - 7).Font = _DaysFont
                    tblDays.Controls("DM" & i + fd - 7).ForeColor = _ThisMonthDayColor
                    CType(tblDays.Controls("DM" & i + fd - 7), CButton).TextAlign = _TextAlignment
                Next
            End If
        End If


        ' Scans all 42 cells for any Text. If the placement wrote nothing, the method returns
        ' here, so padding, holiday colouring, header fonts and the today marker are all skipped.
        Dim anyDayFilled As Boolean = False
        For i = 1 To 42
            If tblDays.Controls("DM" & i).Text <> "" Then
                anyDayFilled = True
                Exit For
            End If
        Next
        If anyDayFilled = False Then Exit Sub

        If ShowPrevMonth = True Then

            ' The number of empty cells among DM1 to DM10 becomes the number of previous-month
            ' days to show. This assumes those empties sit before day 1.
            Dim d As Integer = 0
            For i = 1 To 10
                If tblDays.Controls("DM" & i).Text = "" Then d += 1
            Next
            ' DateCalcM with -1 yields a slash-separated string whose first two parts are the
            ' previous month's year and month. Those parts are used for both the length lookup and
            ' the Tags.
            Dim lastm() As String = DateCalcM(year, month, -1).Split("/")
            Dim dc As Integer = 0

            ' The previous month's length comes from the calendar that matches CalenderType. Any
            ' style other than Gregorian or Hijri falls through to SunCalendar.
            If CalenderType = CalendarStyle.Gregorian Then
                dc = System.DateTime.DaysInMonth(lastm(0), lastm(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                dc = arCul.Calendar.GetDaysInMonth(lastm(0), lastm(1))
            Else
                dc = SunCalendar.SunCalendar.DaysInMonth(lastm(0), lastm(1))
            End If

            ' Fills DM1 to DMd with the last d days of the previous month. With d = 3 and dc = 30,
            ' the cells read 28, 29 and 30, tagged with the previous month's date.
            For i = 1 To d
                tblDays.Controls("DM" & i).Text = dc - d + i
                tblDays.Controls("DM" & i).Tag = lastm(0) & "/" & Format(CInt(lastm(1)), "00") & "/" & Format(dc - d + i, "00")
                tblDays.Controls("DM" & i).ForeColor = _LastMonthDaysColor
                tblDays.Controls("DM" & i).Font = _PrevMonthDaysFont
                CType(tblDays.Controls("DM" & i), CButton).TextAlign = _TextAlignment
            Next
        End If

        If ShowNextMonth Then
            Dim d As Integer = 0
            ' DateCalc with 1 supplies the next month's year and month in the same split form,
            ' used for the Tags below.
            Dim nextm() As String = DateCalc(year, month, 1).Split("/")
            Dim dc As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                dc = System.DateTime.DaysInMonth(nextm(0), nextm(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                dc = arCul.Calendar.GetDaysInMonth(nextm(0), nextm(1))
            Else
                dc = SunCalendar.SunCalendar.DaysInMonth(nextm(0), nextm(1))
            End If

            ' Trailing blanks are counted from DM42 back to DM29, covering the last two rows.
            For i As Integer = 42 To 29 Step -1
                If tblDays.Controls("DM" & i).Text = "" Then d += 1
            Next
            ' Writes 01 to d into the last d cells. With d = 5 these are DM38 to DM42, and each is
            ' tagged with the next month's date.
            For i = 1 To d
                tblDays.Controls("DM" & 42 - d + i).Text = Format(i, "00")
                tblDays.Controls("DM" & 42 - d + i).Tag = nextm(0) & "/" & Format(CInt(nextm(1)), "00") & "/" & Format(i, "00")
                tblDays.Controls("DM" & 42 - d + i).ForeColor = _NextMonthDaysColor
                tblDays.Controls("DM" & 42 - d + i).Font = _NextMonthDaysFont
                CType(tblDays.Controls("DM" & 42 - d + i), CButton).TextAlign = _TextAlignment
            Next
        End If

        'Holidays

        If Not FirstHoliday = WeekDayGregorian.None Then

            ' The holiday's column is its distance from the week start, wrapped by 7 when the
            ' holiday value is smaller. With start 2 and holiday 7, s = 6, which colours DM6, DM13
            ' and so on up to DM41. With start 2 and holiday 1, s = 7. Because this runs after the
            ' padding, it also recolours neighbouring-month cells in that column.
            If Not FirstHoliday < WeekStartDay Then
                Dim s As Integer = FirstHoliday - WeekStartDay + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & s + (i * 7)).ForeColor = _HolidaysColor
                Next
            Else
                Dim s As Integer = 7 - WeekStartDay + FirstHoliday + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & s + (i * 7)).ForeColor = _HolidaysColor
                Next
            End If

        End If

        ' Uses the same column rule for the second holiday. If both holidays name the same day,
        ' that column is simply coloured twice.
        If Not SecondHoliday = WeekDayGregorian.None Then

            If Not SecondHoliday < WeekStartDay Then
                Dim s As Integer = SecondHoliday - WeekStartDay + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & s + (i * 7)).ForeColor = _HolidaysColor
                Next
            Else
                Dim s As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For i As Integer = 0 To 5
                    tblDays.Controls("DM" & s + (i * 7)).ForeColor = _HolidaysColor
                Next
            End If

        End If

        ' The seven header cells take the same font as this month's days.
        D1.Font = _DaysFont
        D2.Font = _DaysFont
        D3.Font = _DaysFont
        D4.Font = _DaysFont
        D5.Font = _DaysFont
        D6.Font = _DaysFont
        D7.Font = _DaysFont

        CheckImage()
    End Sub

    ''' <summary>
    ''' Sizes each cell's image to 4 pixels less than the cell in both width and height. It shows
    ''' the today image only where the cell's Tag equals DToday.Tag and clears the image everywhere
    ''' else, so an old marker disappears when the month changes. The loop stops at the first DM
    ''' name that finds no control.
    ''' </summary>
    Private Sub CheckImage()
        For i = 1 To 42
            Dim cb As CButton = tblDays.Controls("DM" & i)
            If cb Is Nothing Then Exit Sub
            cb.ImageSize = New System.Drawing.Size(cb.Width - 4, cb.Height - 4)
            If tblDays.Controls("DM" & i).Tag = DToday.Tag Then
                cb.Image = My.Resources.Resources.TodaysS
            Else
                cb.Image = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets MonthDif to 0 and shows the current month by passing the active calendar's current year
    ''' and month to CurMonth.
    ''' </summary>
    Private Sub Now()
        MonthDif = 0
        CurrentMonthGr = Date.Now.ToString("MM", enCul.DateTimeFormat)
        ' Only the Hijri values are shifted by _HijriCorrection days before being formatted with
        ' arCul. The Gregorian and Jalali values use the unshifted current date.
        CurrentMonthHj = Date.Now.AddDays(_HijriCorrection).ToString("MM", arCul.DateTimeFormat)
        ' The Jalali month and year come from faCal's GetMonth and GetYear rather than from string
        ' formatting.
        CurrentMonthJa = faCal.GetMonth(System.DateTime.Now)
        CurrentYearGr = Date.Now.ToString("yyyy", enCul.DateTimeFormat)
        CurrentYearHj = Date.Now.AddDays(_HijriCorrection).ToString("yyyy", arCul.DateTimeFormat)

        CurrentYearJa = faCal.GetYear(System.DateTime.Now)

        ' If CalenderType matches none of the three styles, CurMonth is not called and only the
        ' stored current values change.
        If CalenderType = CalendarStyle.Gregorian Then
            CurMonth(CurrentYearGr, CurrentMonthGr)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            CurMonth(CurrentYearHj, CurrentMonthHj)
        ElseIf CalenderType = CalendarStyle.Jalali Then
            CurMonth(CurrentYearJa, CurrentMonthJa)
        End If

    End Sub

    ''' <summary>
    ''' Applies the title, subtitle and month-name fonts to the header labels and the twelve month
    ''' buttons, then resets every grid cell's font and alignment.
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
        ' Each grid child gets the control's own Font. MakeCal later replaces this with _DaysFont
        ' or the neighbouring-month fonts for the cells it fills. The cast assumes every child of
        ' tblDays is a CButton.
        For i As Integer = 0 To tblDays.Controls.Count - 1
            tblDays.Controls(i).Font = Font
            CType(tblDays.Controls(i), CButton).TextAlign = _TextAlignment
        Next
    End Sub

#End Region

End Class
