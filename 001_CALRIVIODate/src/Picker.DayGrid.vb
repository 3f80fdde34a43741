' Fills a 42-cell grid of controls named DM1 to DM42 inside tblDays with one month's days. MakeCal
' places the month's days from an offset built from fd and WeekStartDay, then can fill the leading
' empty cells with the previous month's last days and the trailing ones with the next month's
' first days. It then colors the holiday columns and finally calls CheckImage. Each filled cell's
' Tag gets a year/MM/dd string, and month lengths come from the Gregorian, Hijri or SunCalendar
' calendar according to CalenderType. The adjacent-month fills depend on the blanks the main
' placement leaves, and holiday coloring runs after them.
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

#Region "Properties"
#End Region
#Region "IntialCaldendar"
    ''' <summary>
    ''' Expects every DM cell to have empty Text on entry, because only the current month's cells
    ''' are written here and the later blank counts and early exit read empty Text as an unused
    ''' cell. fd shifts where day 1 lands and is compared directly with WeekStartDay, days is the
    ''' number of cells written, and year and month only feed the Tag strings.
    ''' </summary>
    Private Sub MakeCal(ByVal fd As Integer, ByVal days As Integer, ByVal year As Integer, ByVal month As Integer)
        Dim AnyDayFilled As Boolean
        If WeekStartDay = WeekDayGregorian.Saturday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    ' Text is zero-padded and Tag is year/MM/dd, so day 5 of month 7 gets Text 05
                    ' and a Tag ending in /07/05.
                    tblDays.Controls("DM" & I + 7 + fd - 1).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 1).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 1).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 1).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 1).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 1).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 1).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Sunday Then
            ' Adding 7 moves the whole month one row later than the plain formula would place it,
            ' which happens whenever WeekStartDay exceeds fd.
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 2).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 2).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 2).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 2).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 2).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 2).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 2).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Monday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 3).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 3).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 3).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 3).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 3).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 3).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 3).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Tuesday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 4).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 4).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 4).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 4).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 4).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 4).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 4).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Wednesday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 5).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 5).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 5).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 5).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 5).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 5).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 5).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Thursday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 6).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 6).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 6).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 6).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 6).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 6).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 6).ForeColor = _ThisMonthDayColor
                Next
            End If
        ElseIf WeekStartDay = WeekDayGregorian.Friday Then
            If WeekStartDay > fd Then
                For I = 1 To days
                    tblDays.Controls("DM" & I + 7 + fd - 7).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + 7 + fd - 7).Font = _DaysFont
                    tblDays.Controls("DM" & I + 7 + fd - 7).ForeColor = _ThisMonthDayColor
                Next
            Else
                For I = 1 To days
                    tblDays.Controls("DM" & I + fd - 7).Text = Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 7).Tag = year & "/" & Format(month, "00") & "/" & Format(I, "00")
                    tblDays.Controls("DM" & I + fd - 7).Font = _DaysFont
                    tblDays.Controls("DM" & I + fd - 7).ForeColor = _ThisMonthDayColor
                Next
            End If
        End If
        ' Scans all 42 cells. If none has text, the method returns early and skips the
        ' adjacent-month fill, the holiday coloring and CheckImage.
        AnyDayFilled = False
        For I = 1 To 42
            If tblDays.Controls("DM" & I).Text <> "" Then
                AnyDayFilled = True
                Exit For
            End If

        Next
        If AnyDayFilled = False Then
            Exit Sub
        End If
        If ShowPrevMonth = True Then
            Dim LeadingBlanks As Integer = 0
            ' Counts every empty cell in DM1 to DM10, not only a contiguous run, and the loop
            ' below treats that count as the number of cells before day 1.
            For I = 1 To 10
                If tblDays.Controls("DM" & I).Text = "" Then LeadingBlanks += 1
            Next
            ' Only the first two fields of the DateCalcM result are read, as year and month. They
            ' reach DaysInMonth through implicit string-to-Integer conversion, so a non-numeric
            ' field throws.
            Dim DatArray() As String = DateCalcM(year, month, -1).Split("/")
            Dim LastDays As Integer = 0
            ' Month length comes from DateTime.DaysInMonth for Gregorian, hjCal for Hijri, and
            ' SunCalendar for any other CalenderType value.
            If CalenderType = CalendarStyle.Gregorian Then
                LastDays = System.DateTime.DaysInMonth(DatArray(0), DatArray(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                LastDays = hjCal.GetDaysInMonth(DatArray(0), DatArray(1))
            Else
                LastDays = SunCalendar.SunCalendar.DaysInMonth(DatArray(0), DatArray(1))
            End If
            For I = 1 To LeadingBlanks

                ' Fills the leading blanks with the last days of the previous month. For example,
                ' LeadingBlanks = 3 and LastDays = 31 give 29, 30, 31 in DM1 to DM3.
                tblDays.Controls("DM" & I).Text = LastDays - LeadingBlanks + I
                ' The Tag carries the previous month's year and month, so a leading cell resolves
                ' to its own date rather than the displayed month.
                tblDays.Controls("DM" & I).Tag = DatArray(0) & "/" & Format(CInt(DatArray(1)), "00") & "/" & Format(LastDays - LeadingBlanks + I, "00")
                tblDays.Controls("DM" & I).ForeColor = _LastMonthDaysColor
                tblDays.Controls("DM" & I).Font = _PrevMonthDaysFont
            Next
        End If
        If ShowNextMonth = True Then
            'Complete the days of last week with first of the next months
            Dim clastWeek As Integer = 0
            ' The DateCalc result is read like the one above, with field 0 as the year and field 1
            ' as the month used in the trailing cells' Tags.
            Dim DatArray2() As String = DateCalc(year, month, 1).Split("/")
            Dim NextMonthDays As Integer = 0
            If CalenderType = CalendarStyle.Gregorian Then
                NextMonthDays = System.DateTime.DaysInMonth(DatArray2(0), DatArray2(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                NextMonthDays = hjCal.GetDaysInMonth(DatArray2(0), DatArray2(1))
            Else
                NextMonthDays = SunCalendar.SunCalendar.DaysInMonth(DatArray2(0), DatArray2(1))
            End If
            ' Counts empty cells from DM42 back to DM29, the last two rows, and treats them as the
            ' cells after the month's last day. A month ending at DM37 leaves 5 blanks, so the
            ' loop below writes 01 to 05 into DM38 to DM42.
            For I = 42 To 29 Step -1
                If tblDays.Controls("DM" & I).Text = "" Then clastWeek += 1
            Next
            For I = 1 To clastWeek
                tblDays.Controls("DM" & (42 - clastWeek + I)).Text = Format(I, "00")
                ' The Tag uses the next month's year and month, matching the 01-based day shown.
                tblDays.Controls("DM" & (42 - clastWeek + I)).Tag = DatArray2(0) & "/" & Format(CInt(DatArray2(1)), "00") & "/" & Format(I, "00")
                tblDays.Controls("DM" & (42 - clastWeek + I)).ForeColor = _NextMonthDaysColor
                tblDays.Controls("DM" & (42 - clastWeek + I)).Font = _NextMonthDaysFont
            Next
        End If
        ' Holiday coloring runs after both adjacent-month fills, so its ForeColor wins over theirs
        ' in the holiday column on every row, empty cells included. WeekIndex is the column
        ' counted from WeekStartDay. For example, FirstHoliday - WeekStartDay = 2 gives WeekIndex
        ' 3, which colors DM3, DM10 and so on up to DM38.
        If FirstHoliday <> WeekDayGregorian.None Then
            If FirstHoliday >= WeekStartDay Then
                Dim WeekIndex As Integer = FirstHoliday - WeekStartDay + 1
                For I = 0 To 5
                    tblDays.Controls("DM" & WeekIndex + I * 7).ForeColor = _HolidaysColor
                Next
            Else
                ' When the holiday value is below WeekStartDay, the column wraps round the week. A
                ' difference of 1 gives 7 - 1 + 1 = 7, the last column.
                Dim WeekIndex As Integer = 7 - WeekStartDay + FirstHoliday + 1
                For I = 0 To 5
                    tblDays.Controls("DM" & WeekIndex + I * 7).ForeColor = _HolidaysColor
                Next
            End If
        End If
        ' Uses the same column calculation for SecondHoliday. Only ForeColor is set, so two
        ' holidays in the same column give the same result.
        If SecondHoliday <> WeekDayGregorian.None Then
            If SecondHoliday >= WeekStartDay Then
                Dim WeekIndex As Integer = SecondHoliday - WeekStartDay + 1
                For I = 0 To 5
                    tblDays.Controls("DM" & WeekIndex + I * 7).ForeColor = _HolidaysColor
                Next
            Else
                Dim WeekIndex As Integer = 7 - WeekStartDay + SecondHoliday + 1
                For I = 0 To 5
                    tblDays.Controls("DM" & WeekIndex + I * 7).ForeColor = _HolidaysColor
                Next
            End If
        End If
        ' Runs last, once all text, tags, colors and fonts in the grid are set, and only when the
        ' grid holds at least one filled cell.
        CheckImage()

    End Sub
#End Region
End Class
