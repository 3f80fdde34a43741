' Handles the little month calendar's user events: layout direction, day clicks and the switch to
' a month picker. On load and on each right-to-left change, it mirrors the arrow images. It then
' reads the selected date string into the year and month fields of the active calendar, passes
' them to CurMonth, and marks the selected and today cells among the 42 day buttons. A day click
' stores the button's Tag as the selected date and raises DayClick. Clicking the month heading
' enters year view, with twelve month buttons tagged 1 to 12 for the current calendar.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports PopupControl

Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Handles both Load and RightToLeftChanged, so the arrow images and day marks are set before
    ''' first display and redone on every direction change.
    ''' </summary>
    Private Sub MonthViewCalLittle_RightToLeftChanged(sender As Object, e As EventArgs) Handles MyBase.Load, _
        Me.RightToLeftChanged
        ' In right-to-left layout, buttons 1 and 4 take GoN and buttons 2 and 3 take Go. The other
        ' branch uses the opposite pairing, so each pair's arrows swap sides with the text
        ' direction.
        If Me.RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            GlassButton1.Image = My.Resources._24x24_GoN
            GlassButton2.Image = My.Resources._24x24_Go

            GlassButton4.Image = My.Resources._24x24_GoN
            GlassButton3.Image = My.Resources._24x24_Go
        Else
            GlassButton2.Image = My.Resources._24x24_GoN
            GlassButton1.Image = My.Resources._24x24_Go

            GlassButton3.Image = My.Resources._24x24_GoN
            GlassButton4.Image = My.Resources._24x24_Go
        End If
        ' SelectedDate is read by fixed position: characters 1 to 4 give the year and characters 6
        ' and 7 the month. For example, 2023-05-14 gives year 2023 and month 5. A shorter value,
        ' or non-digits in those positions, makes CInt throw.
        If SelectedDate <> "" Then
            If CalenderType = CalendarStyle.Gregorian Then
                _currentYearGr = CInt(Mid$(SelectedDate, 1, 4))
                _currentMonthGr = CInt(Mid$(SelectedDate, 6, 2))
                CurMonth(_currentYearGr, _currentMonthGr)
            ElseIf CalenderType = CalendarStyle.Hijri Then
                _currentYearHj = CInt(Mid$(SelectedDate, 1, 4))
                _currentMonthHj = CInt(Mid$(SelectedDate, 6, 2))
                CurMonth(_currentYearHj, _currentMonthHj)
            ElseIf CalenderType = CalendarStyle.Jalali Then

                _currentYearJa = CInt(Mid$(SelectedDate, 1, 4))
                _currentMonthJa = CInt(Mid$(SelectedDate, 6, 2))
                CurMonth(_currentYearJa, _currentMonthJa)
            End If
            Dim DM As GlassButton
            For i As Integer = 1 To 42

                ' Day cells are looked up by name, DM1 to DM42, in tblDays. If a name is missing,
                ' DM is Nothing and the next line throws.
                DM = DirectCast(tblDays.Controls("DM" & CStr(i)), GlassButton)
                ' The image is 4 pixels smaller than the button each way, so a 30 by 24 button
                ' gets a 26 by 20 image.
                DM.ImageSize = New Size((DM.Width - 4), (DM.Height - 4))

                ' The selected date is tested first, so a cell that is both selected and today
                ' shows TodaysR. Only today's cell gets the shadow base, and every other cell
                ' loses both base and image.
                If tblDays.Controls("DM" & CStr(i)).Tag = SelectedDate Then
                    DM.Image = My.Resources.TodaysR
                ElseIf tblDays.Controls("DM" & CStr(i)).Tag = DToday.Tag Then
                    DM.ShowBase = GlassButton.MB_ShowBase.MB_Shadow
                    DM.Image = My.Resources.TodaysS
                Else
                    DM.ShowBase = GlassButton.MB_ShowBase.MB_None
                    DM.Image = Nothing
                End If
            Next
        Else
            Now()
        End If

    End Sub
#Region " Days Buttons "

    Private Sub DM1_Click(sender As Object, e As EventArgs) _
        Handles _
        DM1.Click, DM2.Click, DM3.Click, DM4.Click, DM5.Click, DM6.Click, DM7.Click, _
        DM8.Click, DM9.Click, DM10.Click, DM11.Click, DM12.Click, DM13.Click, DM14.Click, DM15.Click, DM16.Click, _
        DM17.Click, DM18.Click, DM19.Click, DM20.Click, DM21.Click, DM22.Click, DM23.Click, DM24.Click, DM25.Click, _
        DM26.Click, DM27.Click, DM28.Click, DM29.Click, DM30.Click, DM31.Click, DM32.Click, DM33.Click, DM34.Click, _
        DM35.Click, DM36.Click, DM37.Click, DM38.Click, DM39.Click, DM40.Click, DM41.Click, DM42.Click
        ' The clicked cell's Tag holds its date. It is written to the backing field before
        ' DayClick is raised, and the clicked button is passed on as sender.
        _selectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
    End Sub
#End Region

#Region " Month up/down "
 
    Private Sub DMonth_Click(sender As Object, e As EventArgs) Handles DMonth.Click
        ' Entering year view collapses column 1 of tblViewer to zero width and sets column 2 to
        ' 100.
        _calendarViewMode = ViewMode.Year

        tblViewer.ColumnStyles(1).Width = 0
        tblViewer.ColumnStyles(2).Width = 100
        ' Captions are enum member names via ToString, so underscores in names such as ربيع_الاول
        ' appear in the text. Any style other than Gregorian or Hijri falls through to the Jalali
        ' names.
        If _calendarType = CalendarStyle.Gregorian Then
            M1.Text = MonthViewCalLittle.GregorianMonth.January.ToString
            M2.Text = MonthViewCalLittle.GregorianMonth.February.ToString
            M3.Text = MonthViewCalLittle.GregorianMonth.March.ToString
            M4.Text = MonthViewCalLittle.GregorianMonth.April.ToString
            M5.Text = MonthViewCalLittle.GregorianMonth.May.ToString
            M6.Text = MonthViewCalLittle.GregorianMonth.June.ToString
            M7.Text = MonthViewCalLittle.GregorianMonth.July.ToString
            M8.Text = MonthViewCalLittle.GregorianMonth.August.ToString
            M9.Text = MonthViewCalLittle.GregorianMonth.September.ToString
            M10.Text = MonthViewCalLittle.GregorianMonth.October.ToString
            M11.Text = MonthViewCalLittle.GregorianMonth.November.ToString
            M12.Text = MonthViewCalLittle.GregorianMonth.December.ToString
        ElseIf _calendarType = CalendarStyle.Hijri Then
            M1.Text = MonthViewCalLittle.HijriMonth.المحرّم.ToString
            M2.Text = MonthViewCalLittle.HijriMonth.صفر.ToString
            M3.Text = MonthViewCalLittle.HijriMonth.ربيع_الاول.ToString
            M4.Text = MonthViewCalLittle.HijriMonth.ربيع_الثانى.ToString
            M5.Text = MonthViewCalLittle.HijriMonth.جماد_اول.ToString
            M6.Text = MonthViewCalLittle.HijriMonth.جماد_ثاني.ToString
            M7.Text = MonthViewCalLittle.HijriMonth.رجب.ToString
            M8.Text = MonthViewCalLittle.HijriMonth.شعبان.ToString
            M9.Text = MonthViewCalLittle.HijriMonth.رمضان.ToString
            M10.Text = MonthViewCalLittle.HijriMonth.شوّال.ToString
            M11.Text = MonthViewCalLittle.HijriMonth.ذو_القعدة.ToString
            M12.Text = MonthViewCalLittle.HijriMonth.ذو_الحجة.ToString
        Else
            M1.Text = MonthViewCalLittle.JalaliMonth.فروردین.ToString
            M2.Text = MonthViewCalLittle.JalaliMonth.اردیبهشت.ToString
            M3.Text = MonthViewCalLittle.JalaliMonth.خرداد.ToString
            M4.Text = MonthViewCalLittle.JalaliMonth.تیر.ToString
            M5.Text = MonthViewCalLittle.JalaliMonth.مرداد.ToString
            M6.Text = MonthViewCalLittle.JalaliMonth.شهریور.ToString
            M7.Text = MonthViewCalLittle.JalaliMonth.مهر.ToString
            M8.Text = MonthViewCalLittle.JalaliMonth.آبان.ToString
            M9.Text = MonthViewCalLittle.JalaliMonth.آذر.ToString
            M10.Text = MonthViewCalLittle.JalaliMonth.دی.ToString
            M11.Text = MonthViewCalLittle.JalaliMonth.بهمن.ToString
            M12.Text = MonthViewCalLittle.JalaliMonth.اسفند.ToString
        End If
        ' The Tags carry month numbers 1 to 12, so the month number does not depend on the caption
        ' language.
        M1.Tag = 1
        M2.Tag = 2
        M3.Tag = 3
        M4.Tag = 4
        M5.Tag = 5
        M6.Tag = 6
        M7.Tag = 7
        M8.Tag = 8
        M9.Tag = 9
        M10.Tag = 10
        M11.Tag = 11
        M12.Tag = 12

        ' The year button shows the active calendar's current year, which comes from the same
        ' fields filled from SelectedDate on load.
        If CalenderType = CalendarStyle.Gregorian Then
            btnT.Text = _currentYearGr
        ElseIf CalenderType = CalendarStyle.Hijri Then
            btnT.Text = _currentYearHj
        Else
            btnT.Text = _currentYearJa
        End If
        ' The today button copies DToday's caption and Tag, so it carries the same date value that
        ' marks today's cell.
        btnToday.Text = DToday.Text

        btnToday.Tag = DToday.Tag

        tblMonth.Visible = True
    End Sub

#End Region

End Class
