' Handles the month-view calendar control's own events. When the layout direction changes, it
' swaps the navigation button images. When a day cell is clicked, it reads the date text from the
' cell's Tag, stores it in _SelectedDate and raises DayClick. It then turns that text into a Date
' for the active calendar style, updates the selected-date button and passes the Date to
' Conversions. A click on the month header switches to year mode, reshaping tblViewer and filling
' twelve month cells.
#Region "MonthViewCAL"
Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl
#Region "Variables"

#End Region

#Region "MonthView Events"
    ''' <summary>
    ''' The Go and GoN images trade places between buttons 1 and 2 and between buttons 3 and 4, so
    ''' each pair always holds one of each image while the layout direction flips their sides.
    ''' </summary>
    Private Sub MonthViewCAL_RightToLeftChanged(sender As Object, e As EventArgs) Handles Me.RightToLeftChanged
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
    End Sub

    ''' <summary>
    ''' One handler serves all 42 day cells. A cell's Tag holds its date as "yyyy/MM/dd" text in the
    ''' active calendar.
    ''' </summary>
    Private Sub DM1_Click(sender As Object, e As EventArgs) Handles DM1.Click, DM2.Click, DM3.Click, DM4.Click, DM5.Click, DM6.Click, DM7.Click, DM8.Click, DM9.Click, DM10.Click, DM11.Click, DM12.Click, DM13.Click, DM14.Click, DM15.Click, DM16.Click, DM17.Click, DM18.Click, DM19.Click, DM20.Click, DM21.Click, DM22.Click, DM23.Click, DM24.Click, DM25.Click, DM26.Click, DM27.Click, DM28.Click, DM29.Click, DM30.Click, DM31.Click, DM32.Click, DM33.Click, DM34.Click, DM35.Click, DM36.Click, DM37.Click, DM38.Click, DM39.Click, DM40.Click, DM41.Click, DM42.Click
        ' A blank cell (neighbour days not shown) carries no date.
        If sender.Tag Is Nothing Then Return
        Dim selectedDate As String = sender.Tag
        Dim splitDate() As String
        Dim selDate As Date
        ' The date is stored before DayClick is raised, so subscribers already see the new value.
        _SelectedDate = selectedDate

        RaiseEvent DayClick(sender, e)
        If CalenderType = CalendarStyle.Gregorian Then
            ' A Gregorian tag is parsed with enCul and the fixed "yyyy/MM/dd" format, so any other
            ' text throws.
            selDate = Date.ParseExact(sender.Tag, "yyyy/MM/dd", enCul)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
            btnSelected.Text = "Selected Date:" & vbCrLf & selectedDate
        ElseIf CalenderType = CalendarStyle.Hijri Then
            ' The tag is parsed with arCul, so that culture's calendar reads its fields.
            ' _HijriCorrection days are then subtracted: with a correction of 2, the resulting
            ' Date is two days earlier than the parsed one.
            selDate = Date.ParseExact(sender.Tag, "yyyy/MM/dd", arCul)
            selDate = selDate.AddDays(-1 * _HijriCorrection)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            btnSelected.Text = "التاريخ المحدد:" & vbCrLf & selectedDate
        Else
            ' Expects exactly three "/"-separated parts (year, month, day), a Jalali date.
            splitDate = selectedDate.Split("/"c)
            ' The string parts are converted implicitly to Integer, and faCal interprets them as
            ' year, month and day. Non-numeric or out-of-range parts throw.
            selDate = New Date(splitDate(0), splitDate(1), splitDate(2), faCal)
            btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            btnSelected.Text = "تاریخ انتخاب شده:" & vbCrLf & selectedDate
        End If

        ' This is a plain string comparison with today's cell Tag. Picking today hides the
        ' selected-date button and collapses its column to width 0, leaving the space to the other
        ' conversion columns.
        If selectedDate = DToday.Tag Then
            btnSelected.Visible = False
            tblConversions.ColumnStyles(0).Width = 0
        Else
            btnSelected.Visible = True
            tblConversions.ColumnStyles(0).Width = 100
        End If
        Conversions(selDate)
    End Sub
    ''' <summary>
    ''' Column 1 of tblViewer is collapsed and column 2 widened to 100, which replaces the day grid
    ''' with the month picker.
    ''' </summary>
    Private Sub DMonth_Click(sender As Object, e As EventArgs) Handles DMonth.Click
        _CalendarViewMode = ViewMode.Year
        tblViewer.ColumnStyles(1).Width = 0
        tblViewer.ColumnStyles(2).Width = 100
        If _CalendarType = CalendarStyle.Gregorian Then
            M1.Text = GregorianMonth.January.ToString
            M2.Text = GregorianMonth.February.ToString
            M3.Text = GregorianMonth.March.ToString
            M4.Text = GregorianMonth.April.ToString
            M5.Text = GregorianMonth.May.ToString
            M6.Text = GregorianMonth.June.ToString
            M7.Text = GregorianMonth.July.ToString
            M8.Text = GregorianMonth.August.ToString
            M9.Text = GregorianMonth.September.ToString
            M10.Text = GregorianMonth.October.ToString
            M11.Text = GregorianMonth.November.ToString
            M12.Text = GregorianMonth.December.ToString
        ElseIf _CalendarType = CalendarStyle.Hijri Then
            M1.Text = HijriMonth.المحرّم.ToString
            M2.Text = HijriMonth.صفر.ToString
            M3.Text = HijriMonth.ربيع_الاول.ToString
            M4.Text = HijriMonth.ربيع_الثانى.ToString
            M5.Text = HijriMonth.جمادى_الاول.ToString
            M6.Text = HijriMonth.جمادى_الثانى.ToString
            M7.Text = HijriMonth.رجب.ToString
            M8.Text = HijriMonth.شعبان.ToString
            M9.Text = HijriMonth.رمضان.ToString
            M10.Text = HijriMonth.شوّال.ToString
            M11.Text = HijriMonth.ذى_القعدة.ToString
            M12.Text = HijriMonth.ذى_الحجة.ToString
        Else
            M1.Text = JalaliMonth.فروردین.ToString
            M2.Text = JalaliMonth.اردیبهشت.ToString
            M3.Text = JalaliMonth.خرداد.ToString
            M4.Text = JalaliMonth.تیر.ToString
            M5.Text = JalaliMonth.مرداد.ToString
            M6.Text = JalaliMonth.شهریور.ToString
            M7.Text = JalaliMonth.مهر.ToString
            M8.Text = JalaliMonth.آبان.ToString
            M9.Text = JalaliMonth.آذر.ToString
            M10.Text = JalaliMonth.دی.ToString
            M11.Text = JalaliMonth.بهمن.ToString
            M12.Text = JalaliMonth.اسفند.ToString
        End If
        ' The Tags carry month numbers 1 to 12, independent of the displayed name, so the month is
        ' known whatever the calendar style.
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
        ' The header shows the current year of the active calendar style.
        If CalenderType = CalendarStyle.Gregorian Then
            btnT.Text = CurrentYearGr
        ElseIf CalenderType = CalendarStyle.Hijri Then
            btnT.Text = CurrentYearHj
        Else
            btnT.Text = CurrentYearJa
        End If
        ' The today button copies both the text and the Tag of today's day cell, so it carries the
        ' same date string.
        btnToday.Text = DToday.Text
        btnToday.Tag = DToday.Tag
    End Sub
#End Region

End Class
#End Region
