' Handles the picker form's UI events. Arrow-button images are swapped to match the layout
' direction. A click on any day cell stores that cell's Tag as the selected date, raises DayClick
' and closes the form. Clicking the month header switches to year view: it resizes the viewer
' columns, labels twelve month buttons for the active calendar style, and fills the header and
' Today buttons.
Partial Class frmPicker
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handling both RightToLeftChanged and Load sets the icons on first show and again whenever
    ''' the direction flips. In right-to-left, buttons 1 and 4 get the GoN image and buttons 2 and 3
    ''' get Go; left-to-right reverses both pairs.
    ''' </summary>
    Private Sub frmPicker_RightToLeftChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.RightToLeftChanged, MyBase.Load
        If RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            Me.GlassButton1.Image = My.Resources._24x24_GoN
            Me.GlassButton2.Image = My.Resources._24x24_Go
            Me.GlassButton4.Image = My.Resources._24x24_GoN
            Me.GlassButton3.Image = My.Resources._24x24_Go
        Else
            Me.GlassButton2.Image = My.Resources._24x24_GoN
            Me.GlassButton1.Image = My.Resources._24x24_Go
            Me.GlassButton3.Image = My.Resources._24x24_GoN
            Me.GlassButton4.Image = My.Resources._24x24_Go
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all 42 day cells, DM1 to DM42.
    ''' </summary>
    Private Sub DM1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DM42.Click, DM41.Click, DM40.Click, DM39.Click, DM38.Click, DM37.Click, DM36.Click, DM35.Click, DM34.Click, DM33.Click, DM32.Click, DM31.Click, DM30.Click, DM29.Click, DM28.Click, DM27.Click, DM26.Click, DM25.Click, DM24.Click, DM23.Click, DM22.Click, DM21.Click, DM20.Click, DM19.Click, DM18.Click, DM17.Click, DM16.Click, DM15.Click, DM14.Click, DM13.Click, DM12.Click, DM11.Click, DM10.Click, DM9.Click, DM8.Click, DM7.Click, DM6.Click, DM5.Click, DM4.Click, DM3.Click, DM2.Click, DM1.Click
        ' The date is stored before DayClick is raised, so subscribers see the clicked day during
        ' the event. The form closes only after they return.
        _SelectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)
        Me.Close()
    End Sub
    Private Sub DMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DMonth.Click

        ' Column 1 is collapsed to zero width and column 2 takes 100, which swaps the visible grid
        ' to the month buttons.
        _CalendarViewMode = ViewMode.Year
        Me.tblViewer.ColumnStyles(1).Width = 0
        Me.tblViewer.ColumnStyles(2).Width = 100
        ' Month labels are the enum member names of the active style. Any style other than
        ' Gregorian or Hijri takes the Jalali names.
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
            M3.Text = HijriMonth.ربيع_الأول.ToString
            M4.Text = HijriMonth.ربيع_الثاني.ToString
            M5.Text = HijriMonth.جمادى_الأولى.ToString
            M6.Text = HijriMonth.جمادى_الآخرة.ToString
            M7.Text = HijriMonth.رجب.ToString
            M8.Text = HijriMonth.شعبان.ToString
            M9.Text = HijriMonth.رمضان.ToString
            M10.Text = HijriMonth.شوّال.ToString
            M11.Text = HijriMonth.ذو_القعدة.ToString
            M12.Text = HijriMonth.ذو_الحجة.ToString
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

        ' Tags carry month numbers 1 to 12 for every calendar style, so month handlers can read
        ' the number instead of parsing the text.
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
        ' The year shown here is chosen by CalenderType, not by _CalendarType, which was tested
        ' above.
        If CalenderType = CalendarStyle.Gregorian Then
            btnT.Text = CurrentYearGr


        ElseIf CalenderType = CalendarStyle.Hijri Then
            btnT.Text = CurrentYearHj
        Else

            btnT.Text = CurrentYearJa
        End If
        ' The Today button copies both text and Tag from the DToday cell, so it carries that
        ' cell's value into year view.
        btnToday.Text = DToday.Text
        btnToday.Tag = DToday.Tag

    End Sub

End Class
