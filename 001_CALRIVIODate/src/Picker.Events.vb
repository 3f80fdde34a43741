' Handles the picker's events: on load and on each right-to-left change it sets the arrow images,
' moves the shown month to the one in SelectedDate and re-marks the 42 day buttons. A day click
' stores that button's Tag as the selection and raises DayClick. A click on the month header
' switches to the year view and fills twelve month buttons for the active calendar. SelectedDate
' and the day buttons' Tags are compared as they stand, so both must use one text layout, with the
' year in characters 1–4 and the month in 6–7.
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    Private Sub Picker_RightToLeftChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.RightToLeftChanged, MyBase.Load
        ' When the layout is right-to-left, the GoN and Go images trade places within each button
        ' pair, 1/2 and 3/4.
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


        ' An empty SelectedDate skips parsing and highlighting. Otherwise fixed positions are
        ' read, for example "1402/07/15" gives Mid(…,1,4) = 1402 and Mid(…,6,2) = 7. A string that
        ' is too short or not numeric there makes CInt throw.
        If SelectedDate <> "" Then
            ' Only the year and month of the active calendar are updated and passed to CurMonth;
            ' the other calendars' pairs keep their old values.
            If CalenderType = CalendarStyle.Gregorian Then


                CurrentYearGr = CInt(Mid(SelectedDate, 1, 4))
                CurrentMonthGr = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(CurrentYearGr, CurrentMonthGr)

            ElseIf CalenderType = CalendarStyle.Hijri Then


                CurrentYearHj = CInt(Mid(SelectedDate, 1, 4))
                CurrentMonthHj = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(CurrentYearHj, CurrentMonthHj)

            ElseIf CalenderType = CalendarStyle.Jalali Then


                CurrentYearJa = CInt(Mid(SelectedDate, 1, 4))
                CurrentMonthJa = CInt(Mid(SelectedDate, 6, 2))
                CurMonth(CurrentYearJa, CurrentMonthJa)

            End If

            ' Each button DM1 to DM42 is looked up by name in tblDays, and its image is sized 4
            ' pixels smaller than the button in each direction.
            For i As Integer = 1 To 42
                Dim d As GlassButton = tblDays.Controls.Item("DM" & i)  'cagiriyor 42 kez (burasi 42 kez calisiyor)
                d.ImageSize = New Size(d.Width - 4, d.Height - 4)
                ' The selected date is tested first, so if it is also today it gets the TodaysR
                ' marker and not the today marker.
                If tblDays.Controls.Item("DM" & i).Tag = SelectedDate Then
                    d.Image = My.Resources.TodaysR
                Else
                    ' Today shows its base only when theming is enabled. Every other day always
                    ' shows its base and has any earlier marker image cleared.
                    If tblDays.Controls.Item("DM" & i).Tag = DToday.Tag Then
                        d.ShowBase = GlassButton.MB_ShowBase.OnThemeEnable
                        d.Image = My.Resources.TodaysS
                    Else
                        d.ShowBase = GlassButton.MB_ShowBase.Always
                        d.Image = Nothing
                    End If
                End If
            Next

        Else
            Now()
        End If
    End Sub

    Private Sub DM1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DM1.Click, DM2.Click, DM3.Click, DM4.Click, DM5.Click, DM6.Click, DM7.Click, DM8.Click, DM9.Click, DM10.Click, DM11.Click, DM12.Click, DM13.Click, DM14.Click, DM15.Click, DM16.Click, DM17.Click, DM18.Click, DM19.Click, DM20.Click, DM21.Click, DM22.Click, DM23.Click, DM24.Click, DM25.Click, DM26.Click, DM27.Click, DM28.Click, DM29.Click, DM30.Click, DM31.Click, DM32.Click, DM33.Click, DM34.Click, DM35.Click, DM36.Click, DM37.Click, DM38.Click, DM39.Click, DM40.Click, DM41.Click, DM42.Click

        ' Writing the backing field directly means no property setter runs before DayClick is
        ' raised with the clicked button as sender.
        _SelectedDate = sender.Tag
        RaiseEvent DayClick(sender, e)

        ' Inside a PopupControl.Popup (DatePicker's), closing the popup ends the pick.
        Dim ParentPopup As PopupControl.Popup = TryCast(Parent, PopupControl.Popup)
        If ParentPopup IsNot Nothing Then ParentPopup.Close()



    End Sub



    Private Sub DMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DMonth.Click
        ' For the year view, column 1 of tblViewer is set to zero width and column 2 is given
        ' width 100.
        _CalendarViewMode = ViewMode.Year
        tblViewer.ColumnStyles(1).Width = 0
        tblViewer.ColumnStyles(2).Width = 100
        ' Month captions are the enum member names from ToString. The Else branch serves Jalali
        ' and any other calendar value.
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
            M4.Text = HijriMonth.ربيع_الاخر.ToString
            M5.Text = HijriMonth.جمادى_الاولى.ToString
            M6.Text = HijriMonth.جمادى_الأخرة.ToString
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

        ' Each Tag holds the 1-based month number, whatever name the button shows.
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


        ' btnT shows the current year of the active calendar only.
        If CalenderType = CalendarStyle.Gregorian Then
            btnT.Text = CurrentYearGr

        ElseIf CalenderType = CalendarStyle.Hijri Then
            btnT.Text = CurrentYearHj
        Else
            btnT.Text = CurrentYearJa
        End If

        ' btnToday copies both the caption and the Tag of DToday.
        btnToday.Text = DToday.Text
        btnToday.Tag = DToday.Tag

        tblMonth.Visible = True

    End Sub


End Class
