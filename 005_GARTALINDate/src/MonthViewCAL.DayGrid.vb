' Fills a 42-cell month grid (DM1 to DM42 inside tblDays) for one month and styles the calendar's
' other buttons. MakeCal applies fonts and colors first. It then writes the month's day numbers
' into cells placed by the week start day and fd, and can fill the leading and trailing blank
' cells with days from the previous and next months. Last, it colors up to two holiday columns and
' calls CheckImage. CheckImage marks the cell whose Tag equals DToday.Tag according to TodayMark,
' so both methods depend on every cell Tag using the same year/MM/dd text.
Imports System.Globalization

Partial Public Class MonthViewCAL
    Inherits UserControl

    ''' <summary>
    ''' Holds the bold title font made by the latest MakeCal call, so the next call can dispose it;
    ''' it is Nothing until the first call.
    ''' </summary>
    Private _titlesFontCreated As Font

    ''' <summary>
    ''' fd is compared against WeekStartDay on the same numeric scale, and days is the number of
    ''' days to write (1 to days).
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)
        ' One bold Font is shared by all seven title buttons. A new one is created on every call,
        ' and the one from the previous call is disposed once it is no longer in use.
        Dim fntOldTitles As Font = Me._titlesFontCreated
        Dim fntTitles As New Font(Me._DaysFont.FontFamily, Me._DaysFont.Size, FontStyle.Bold)
        Me._titlesFontCreated = fntTitles
        Me.D1.Font = fntTitles
        Me.D2.Font = fntTitles
        Me.D3.Font = fntTitles
        Me.D4.Font = fntTitles
        Me.D5.Font = fntTitles
        Me.D6.Font = fntTitles
        Me.D7.Font = fntTitles
        If fntOldTitles IsNot Nothing Then fntOldTitles.Dispose()

        ' The seven title buttons D1 to D7 take the title back color, while the navigation, month
        ' and today buttons below take the ordinary day back color.
        Me.D1.ColorFillSolid = Me._DaysTitleBackColor
        Me.D2.ColorFillSolid = Me._DaysTitleBackColor
        Me.D3.ColorFillSolid = Me._DaysTitleBackColor
        Me.D4.ColorFillSolid = Me._DaysTitleBackColor
        Me.D5.ColorFillSolid = Me._DaysTitleBackColor
        Me.D6.ColorFillSolid = Me._DaysTitleBackColor
        Me.D7.ColorFillSolid = Me._DaysTitleBackColor

        Me.DMonth.ColorFillSolid = Me.DaysBackColor
        Me.DNext.ColorFillSolid = Me.DaysBackColor
        Me.DPrev.ColorFillSolid = Me.DaysBackColor
        Me.GlassButton3.ColorFillSolid = Me.DaysBackColor
        Me.GlassButton4.ColorFillSolid = Me.DaysBackColor
        Me.M1.ColorFillSolid = Me.DaysBackColor
        Me.M2.ColorFillSolid = Me.DaysBackColor
        Me.M3.ColorFillSolid = Me.DaysBackColor
        Me.M4.ColorFillSolid = Me.DaysBackColor
        Me.M5.ColorFillSolid = Me.DaysBackColor
        Me.M6.ColorFillSolid = Me.DaysBackColor
        Me.M7.ColorFillSolid = Me.DaysBackColor
        Me.M8.ColorFillSolid = Me.DaysBackColor
        Me.M9.ColorFillSolid = Me.DaysBackColor
        Me.M10.ColorFillSolid = Me.DaysBackColor
        Me.M11.ColorFillSolid = Me.DaysBackColor
        Me.M12.ColorFillSolid = Me.DaysBackColor
        Me.btnT.ColorFillSolid = Me.DaysBackColor
        Me.DToday.ColorFillSolid = Me.DaysBackColor
        Me.btnToday.ColorFillSolid = Me.DaysBackColor

        ' Borders of the same group of buttons follow CalendarBorderColor, so a change to that
        ' property only shows after MakeCal runs again.
        Me.DMonth.BorderColor = Me.CalendarBorderColor
        Me.DNext.BorderColor = Me.CalendarBorderColor
        Me.DPrev.BorderColor = Me.CalendarBorderColor
        Me.GlassButton3.BorderColor = Me.CalendarBorderColor
        Me.GlassButton4.BorderColor = Me.CalendarBorderColor
        Me.M1.BorderColor = Me.CalendarBorderColor
        Me.M2.BorderColor = Me.CalendarBorderColor
        Me.M3.BorderColor = Me.CalendarBorderColor
        Me.M4.BorderColor = Me.CalendarBorderColor
        Me.M5.BorderColor = Me.CalendarBorderColor
        Me.M6.BorderColor = Me.CalendarBorderColor
        Me.M7.BorderColor = Me.CalendarBorderColor
        Me.M8.BorderColor = Me.CalendarBorderColor
        Me.M9.BorderColor = Me.CalendarBorderColor
        Me.M10.BorderColor = Me.CalendarBorderColor
        Me.M11.BorderColor = Me.CalendarBorderColor
        Me.M12.BorderColor = Me.CalendarBorderColor
        Me.btnT.BorderColor = Me.CalendarBorderColor
        Me.DToday.BorderColor = Me.CalendarBorderColor
        Me.btnToday.BorderColor = Me.CalendarBorderColor

        ' Resets fill and border on all 42 day cells, looked up by name. A missing DMn name gives
        ' Nothing from Controls, and the property set then throws.
        For n = 1 To 42
            CType(Me.tblDays.Controls("DM" & n.ToString), GARTALIN.Windows.Forms.CButton).ColorFillSolid = Me.DaysBackColor
            CType(Me.tblDays.Controls("DM" & n.ToString), GARTALIN.Windows.Forms.CButton).BorderColor = Me.CalendarBorderColor
        Next

        ' Each branch places day n in cell DM(n + fd - k), with k running from 1 for Saturday up
        ' to 7 for Friday. In VB, + binds tighter than &, so the whole sum is computed before "DM"
        ' is prefixed.
        Select Case Me.WeekStartDay
            Case WeekDayGregorian.Saturday
                ' When WeekStartDay is greater than fd, the plain offset would land before DM1, so
                ' 7 is added to shift the month into the next row. Cells this loop does not write
                ' keep their previous text.
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        ' Example: fd = 1 with the +7 path gives day 1 in DM8 (1 + 7 + 1 - 1).
                        ' Text is zero-padded ("01"), and the Tag is year/MM/dd.
                        tblDays.Controls("DM" & (n + 7) + fd - 1).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 1).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 1).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 1).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 1).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 1).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout as the Saturday branch with an offset of 2. For example, fd = 5 on
            ' the else path puts day 1 in DM4 (1 + 5 - 2).
            Case WeekDayGregorian.Sunday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 2).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 2).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 2).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 2).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 2).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 2).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout with an offset of 3. For example, fd = 5 on the else path puts day 1
            ' in DM3.
            Case WeekDayGregorian.Monday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 3).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 3).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 3).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 3).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 3).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 3).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout with an offset of 4.
            Case WeekDayGregorian.Tuesday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 4).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 4).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 4).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 4).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 4).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 4).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout with an offset of 5.
            Case WeekDayGregorian.Wednesday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 5).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 5).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 5).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 5).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 5).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 5).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout with an offset of 6.
            Case WeekDayGregorian.Thursday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 6).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 6).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 6).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 6).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 6).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 6).ForeColor = _ThisMonthDayColor
                    Next
                End If

            ' The same layout with an offset of 7. For example, fd = 7 on the else path puts day 1
            ' in DM1.
            Case WeekDayGregorian.Friday
                If Me.WeekStartDay > fd Then
                    For n = 1 To days
                        tblDays.Controls("DM" & (n + 7) + fd - 7).Text = Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & (n + 7) + fd - 7).Font = _DaysFont
                        tblDays.Controls("DM" & (n + 7) + fd - 7).ForeColor = _ThisMonthDayColor
                    Next
                Else
                    For n = 1 To days
                        tblDays.Controls("DM" & n + fd - 7).Text = Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(n, "00")
                        tblDays.Controls("DM" & n + fd - 7).Font = _DaysFont
                        tblDays.Controls("DM" & n + fd - 7).ForeColor = _ThisMonthDayColor
                    Next
                End If
        End Select

        ' If no cell got any text, the method returns here. That skips the adjacent-month fill,
        ' holiday coloring and CheckImage, so today marking is also not refreshed.
        Dim fstop As Boolean = False
        For n = 1 To 42
            If tblDays.Controls("DM" & n).Text <> "" Then
                fstop = True
                Exit For
            End If
        Next
        If fstop = False Then Exit Sub

        'Prev Days
        If Me.ShowPrevMonth = True Then
            ' Counts the empty cells among DM1 to DM10 and treats them as the blank run before day
            ' 1. This assumes those blanks sit together at the start of the grid.
            Dim add As Integer = 0
            For n = 1 To 10
                If Me.tblDays.Controls("DM" & n).Text = "" Then add += 1
            Next
            ' The DateCalcM result is read as year, then month, split on "/". Both parts are
            ' converted implicitly to Integer below, so a non-numeric part throws
            ' InvalidCastException.
            Dim yearMonth() As String = DateCalcM(year, month, -1).Split("/")
            Dim dys As Integer = 0
            ' The day count of the previous month comes from the calendar matching CalenderType.
            ' Gregorian uses DateTime.DaysInMonth, Hijri uses arCul.Calendar, and anything else
            ' uses SunCalendar.
            If CalenderType = CalendarStyle.Gregorian Then
                dys = System.DateTime.DaysInMonth(yearMonth(0), yearMonth(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                dys = arCul.Calendar.GetDaysInMonth(yearMonth(0), yearMonth(1))
            Else
                dys = SunCalendar.SunCalendar.DaysInMonth(yearMonth(0), yearMonth(1))
            End If
            For j = 1 To add
                ' Writes the last add days of the previous month. For example, dys = 30 and add =
                ' 3 give DM1 = 28, DM2 = 29, DM3 = 30. Unlike current-month cells, this text is
                ' not zero-padded.
                tblDays.Controls("DM" & j).Text = (dys - add) + j
                ' The year part is used as returned by DateCalcM, while month and day are padded
                ' to two digits. CheckImage's today match only works if DToday.Tag has the same
                ' text.
                tblDays.Controls("DM" & j).Tag = yearMonth(0) & "/" & Format(CInt(yearMonth(1)), "00") & "/" & Format(((dys - add) + j), "00")
                tblDays.Controls("DM" & j).ForeColor = Me._LastMonthDaysColor
                tblDays.Controls("DM" & j).Font = Me._PrevMonthDaysFont
            Next
        End If

        'Next Days
        If Me.ShowNextMonth = True Then
            Dim add As Integer = 0
            Dim yearMonth() As String
            ' DateCalc with +1 gives the next month as year/month text, split the same way as the
            ' previous-month result.
            yearMonth = DateCalc(year, month, 1).Split("/")

            Dim dys As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                dys = System.DateTime.DaysInMonth(yearMonth(0), yearMonth(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                dys = arCul.Calendar.GetDaysInMonth(yearMonth(0), yearMonth(1))
            Else
                dys = SunCalendar.SunCalendar.DaysInMonth(yearMonth(0), yearMonth(1))
            End If

            ' Counts the empty cells from DM42 back to DM29 and treats them as the blank run after
            ' the month's last day.
            For n = 42 To 29 Step -1
                If Me.tblDays.Controls("DM" & n).Text = "" Then add += 1
            Next
            For j = 1 To add
                ' Fills the last add cells with 01 upward. For example, if the month ends in DM33,
                ' DM34 to DM42 are empty, so add = 9 and they get 01 to 09.
                tblDays.Controls("DM" & (42 - add) + j).Text = Format(j, "00")
                tblDays.Controls("DM" & (42 - add) + j).Tag = yearMonth(0) & "/" & Format(CInt(yearMonth(1)), "00") & "/" & Format(j, "00")
                tblDays.Controls("DM" & (42 - add) + j).ForeColor = Me._NextMonthDaysColor
                tblDays.Controls("DM" & (42 - add) + j).Font = Me._NextMonthDaysFont
            Next
        End If

        ' Holiday coloring runs after the adjacent-month fill, so it also overrides the previous-
        ' and next-month colors in that column.
        If Me.FirstHoliday <> WeekDayGregorian.None Then
            If Me.FirstHoliday >= Me.WeekStartDay Then
                'FD Holiday for week 1
                Dim holidayColumn As Integer = (Me.FirstHoliday - Me.WeekStartDay) + 1
                For i = 0 To 5
                    ' Colors the same column in all six rows: col, col + 7, up to col + 35. For
                    ' column 4 that is DM4, DM11, DM18, DM25, DM32 and DM39.
                    tblDays.Controls("DM" & (holidayColumn) + (i * 7)).ForeColor = _HolidaysColor
                Next
            Else
                '' FD Holiday for most weeks
                Dim holidayColumn As Integer = ((7 - Me.WeekStartDay) + Me.FirstHoliday) + 1
                For i = 0 To 5
                    tblDays.Controls("DM" & (holidayColumn) + (i * 7)).ForeColor = _HolidaysColor
                Next
            End If
        End If

        'SD Holiday
        If SecondHoliday <> WeekDayGregorian.None Then
            ' The second holiday uses the same column arithmetic as the first, and both can color
            ' the same column.
            If Me.SecondHoliday >= Me.WeekStartDay Then
                Dim holidayColumn As Integer = (Me.SecondHoliday - Me.WeekStartDay) + 1
                For i = 0 To 5
                    tblDays.Controls("DM" & (holidayColumn) + (i * 7)).ForeColor = _HolidaysColor
                Next
            Else
                Dim holidayColumn As Integer = ((7 - Me.WeekStartDay) + Me.SecondHoliday) + 1
                For i = 0 To 5
                    tblDays.Controls("DM" & (holidayColumn) + (i * 7)).ForeColor = _HolidaysColor
                Next
            End If
        End If

        ' CheckImage runs last so that the today styling and per-cell back colors replace the fill
        ' set in the loop above.
        Call CheckImage()
    End Sub

    ''' <summary>
    ''' Walks DM1 to DM42 in order and stops at the first name that is not found. Cells after it are
    ''' then left unstyled.
    ''' </summary>
    Private Sub CheckImage()
        For n = 1 To 42
            Dim btn As GARTALIN.Windows.Forms.CButton = CType(tblDays.Controls("DM" & n), GARTALIN.Windows.Forms.CButton)
            If btn Is Nothing Then
                Exit Sub
            End If

            ' Sizes the image inside the cell to 20 pixels narrower and 6 pixels shorter than the
            ' button, so a narrow button can produce a zero or negative size.
            btn.ImageSize = New Size(btn.Width - 20, btn.Height - 6)

            If Me.TodayMark = TodaySign.Image Then
                ' Today is recognized only by an equal Tag, so the cell text plays no part. A
                ' previous- or next-month cell can match too if its Tag equals DToday.Tag.
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = My.Resources.TodaySe
                    ' The today cell gets TodayBackColor in every mode. Only the Image mode also
                    ' shows the TodaySe resource picture.
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Italic Then
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = Nothing
                    ' A new Font is built from _DaysFont on each call for the today cell.
                    ' Non-today cells are not given a font here, so they keep the one MakeCal
                    ' assigned.
                    btn.Font = New Font(_DaysFont.Name, _DaysFont.Size, FontStyle.Italic)
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Bold Then
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = Nothing
                    ' The Bold, Bold_Italic and Underline modes differ from Italic only in the
                    ' FontStyle they pass.
                    btn.Font = New Font(_DaysFont.Name, _DaysFont.Size, FontStyle.Bold)
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Bold_Italic Then
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = Nothing
                    btn.Font = New Font(_DaysFont.Name, _DaysFont.Size, FontStyle.Bold Or FontStyle.Italic)
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            ElseIf TodayMark = TodaySign.Underline Then
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = Nothing
                    btn.Font = New Font(_DaysFont.Name, _DaysFont.Size, FontStyle.Underline)
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            Else
                ' Any other TodayMark value marks today by back color alone, with no image and no
                ' font change.
                If tblDays.Controls("DM" & n).Tag = DToday.Tag Then
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.TodayBackColor
                Else
                    btn.Image = Nothing
                    btn.ColorFillSolid = Me.DaysBackColor
                End If
            End If
        Next
    End Sub

End Class
