Imports System.Globalization
Imports CALRIVIO.Date.SunCalendar.SunCalendar


Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    'Common objects


    'Properties Values

    ''' <summary>
    ''' This runs on every resize because the day image is sized from the button, 20 px narrower and
    ''' 6 px shorter. The grid holds at most 42 day buttons, DM1 to DM42 (six weeks of seven), and
    ''' the loop stops at the first missing one.
    ''' </summary>
    Private Sub CheckImage() Handles tblDays.SizeChanged, Me.Resize
        For i As Integer = 1 To 42
            Dim btn As GlassButton = tblDays.Controls("DM" & i)
            If btn Is Nothing Then Exit For
            btn.ImageSize = New Size(btn.Width - 20, btn.Height - 6)
            ' A day button whose Tag equals DToday.Tag is today and alone gets the half base and
            ' TodaySe image. Every other button is cleared, so the mark never stays on an old
            ' cell.
            If tblDays.Controls("DM" & i).Tag = DToday.Tag Then
                btn.ShowBase = GlassButton.MB_ShowBase.AlphaHalfbase
                btn.Image = My.Resources.TodaySe
            Else
                btn.ShowBase = GlassButton.MB_ShowBase.AlphaNoBase
                btn.Image = Nothing
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets MonthDif to 0, so the view returns to the current month. Months and years come back
    ''' as strings from ToString and are converted implicitly to Integer.
    ''' </summary>
    Private Sub Now()
        MonthDif = 0
        CurrentMonthGr = Date.Now.ToString("MM", enCul.DateTimeFormat)
        ' The Hijri values are read through arCul's date format after shifting today by
        ' _HijriCorrection days. The Jalali ones come from faCal with no shift.
        CurrentMonthHj = Date.Now.AddDays(_HijriCorrection).ToString("MM", arCul.DateTimeFormat)
        CurrentMonthJa = faCal.GetMonth(Date.Now)

        CurrentYearGr = Date.Now.ToString("yyyy", enCul.DateTimeFormat)
        CurrentYearHj = Date.Now.AddDays(_HijriCorrection).ToString("yyyy", arCul.DateTimeFormat)
        CurrentYearJa = faCal.GetYear(Date.Now)

        ' Only the fields of the current CalenderType are passed to CurMonth, though all three
        ' pairs are refreshed.
        If CalenderType = CalendarStyle.Gregorian Then
            CurMonth(CurrentYearGr, CurrentMonthGr)
        ElseIf CalenderType = CalendarStyle.Hijri Then
            CurMonth(CurrentYearHj, CurrentMonthHj)
        ElseIf CalenderType = CalendarStyle.Jalali Then
            CurMonth(CurrentYearJa, CurrentMonthJa)
        End If
    End Sub
    ''' <summary>
    ''' Each calendar's button sits in tblConversions column CalendarStyle+1 (Gregorian 1, Hijri 2,
    ''' Jalali 3). The selected calendar's column gets width 0 and its button is hidden, while the
    ''' other two share 50/50.
    ''' </summary>
    Private Sub Conversions(ByVal mdate As Date)
        Dim sm As String
        '------------------
        If CalenderType = CalendarStyle.Gregorian Then 'مخالف تقویم میلادی
            btnGreg.Visible = False
            btnHijri.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 0.0!
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 50

            Dim MDateGr As String = mdate.ToString("yyyy/MM/dd", enCul)
            ' sm is the Jalali date as "yyyy/MM/dd" text, such as "1402/07/05". The Shamsi helpers
            ' below all take this text.
            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")
            btnGreg.Text = mdate.ToString("dddd, MMMM dd, yyyy", enCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", enCul.DateTimeFormat) & ")"
            ' The weekday name comes from mdate unshifted, while the date part is shifted by
            ' _HijriCorrection. A correction therefore moves the Hijri date but not the weekday.
            btnHijri.Text = mdate.ToString("dddd", arCul.DateTimeFormat) & mdate.AddDays(_HijriCorrection).ToString(", MMMM dd, yyyy", arCul.DateTimeFormat) _
                            & vbCrLf & "(" & mdate.AddDays(_HijriCorrection).ToString("yyyy/MM/dd", arCul.DateTimeFormat) & ")"
            btnJalali.Text = ShamsiWeekDay(sm) & " " & ShamsiDay(sm) & " " & ShamsiMonthName(sm) & " " & ShamsiYear(sm) & vbCrLf & "(" & sm & ")"
        ElseIf CalenderType = CalendarStyle.Hijri Then 'مخالف تقویم هجری
            btnHijri.Visible = False
            btnGreg.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 0.0!
            tblConversions.ColumnStyles(3).Width = 50

            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")

            btnGreg.Text = mdate.ToString("dddd, MMMM dd, yyyy", enCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", enCul.DateTimeFormat) & ")"
            ' No _HijriCorrection is applied in Hijri mode.
            btnHijri.Text = mdate.ToString("dddd, MMMM dd, yyyy", arCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", arCul.DateTimeFormat) & ")"
            btnJalali.Text = ShamsiWeekDay(sm) & " " & ShamsiDay(sm) & " " & ShamsiMonthName(sm) & " " & ShamsiYear(sm) & vbCrLf & "(" & sm & ")"
        Else 'مخالف تقویم جلالی
            btnJalali.Visible = False
            btnGreg.Visible = True
            btnHijri.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 0.0!

            Dim dv As Date = mdate
            btnHijri.Text = dv.ToString("dddd", arCul.DateTimeFormat) & dv.AddDays(_HijriCorrection).ToString(", MMMM dd, yyyy", arCul.DateTimeFormat) _
                            & vbCrLf & "(" & dv.AddDays(_HijriCorrection).ToString("yyyy/MM/dd", arCul.DateTimeFormat) & ")"
            btnGreg.Text = dv.ToString("dddd, MMMM dd, yyyy", enCul.DateTimeFormat) & vbCrLf & "(" & dv.ToString("yyyy/MM/dd", enCul.DateTimeFormat) & ")"
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides row 1 of tblMain. When docked Fill the parent sets the height, so only the
    ''' row changes. Otherwise the control grows by the same 50 the row takes, so the other rows
    ''' keep their size.
    ''' </summary>
    Private Sub OnShowConversionChanged()
        ' Setting the value the row already shows changes nothing.
        If (tblMain.RowStyles(1).Height > 0) = _ShowConversions Then Return
        If _ShowConversions Then
            If Me.Dock = DockStyle.Fill Then
                tblMain.RowStyles(1).Height = 50.0!
                tblConversions.Visible = True
            Else
                Me.Height += 50
                tblConversions.Visible = True
                tblMain.RowStyles(1).Height = 50.0!
            End If

        Else
            ' Hiding always subtracts 50, whatever Dock is. This 50 must match the 50 added above
            ' for a show/hide pair to restore the height.
            Me.Height -= 50
            tblConversions.Visible = False
            tblMain.RowStyles(1).Height = 0.0!
        End If
    End Sub
    ''' <summary>
    ''' Same scheme as OnShowConversionChanged, for row 2 and btnEvents.
    ''' </summary>
    Private Sub OnShowEventsChanged()
        If (tblMain.RowStyles(2).Height > 0) = _ShowEvents Then Return
        If _ShowEvents Then
            If Me.Dock = DockStyle.Fill Then
                tblMain.RowStyles(2).Height = 50.0!
                btnEvents.Visible = True
            Else
                Me.Height += 50
                btnEvents.Visible = True
                tblMain.RowStyles(2).Height = 50.0!
            End If
        Else
            Me.Height -= 50
            btnEvents.Visible = False

            tblMain.RowStyles(2).Height = 0.0!
        End If
    End Sub
    ''' <summary>
    ''' Applies the font properties to every fixed button. The DM day buttons are not touched here.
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
        btnEvents.Font = OptionButtonFont
        btnGreg.Font = OptionButtonFont
        btnHijri.Font = OptionButtonFont
        btnJalali.Font = OptionButtonFont
    End Sub
    '1-Converts name of a day to the number of that day
    '  commonly used to fill the calander view
    '  regardless of the culture, for using this method 
    '  you have to assign the dayname you want to esamine 
    Private Function DayNumber(ByVal dayname As String) As Integer
        ' The week starts on Saturday as 1 and ends on Friday as 7, the same numbers as
        ' WeekDayGregorian. Only these exact English and Arabic spellings match; any other name
        ' returns 0.
        If dayname = "Saturday" Or dayname = "السبت" Then
            Return 1
        ElseIf dayname = "Sunday" Or dayname = "الاحد" Then
            Return 2
        ElseIf dayname = "Monday" Or dayname = "الاثنين" Then
            Return 3
        ElseIf dayname = "Tuesday" Or dayname = "الثلاثاء" Then
            Return 4
        ElseIf dayname = "Wednesday" Or dayname = "الاربعاء" Then
            Return 5
        ElseIf dayname = "Thursday" Or dayname = "الخميس" Then
            Return 6
        ElseIf dayname = "Friday" Or dayname = "الجمعة" Then
            Return 7
        End If
    End Function
    ''' <summary>
    ''' This method creates the gregorian equivalent date of months and years
    ''' when you add or subtract one month to a year long month 
    ''' you believe just need to add one month from next yeat
    ''' but the right way of doing this is 
    ''' that you should substract one month from previous year
    ''' for examle you thought 12/1 + 1 = 1/2 but in fact it's (12-1)/1 = 11/1 and not 1/2
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <param name="Month"></param>
    ''' <param name="Diffs"></param>
    ''' <returns>Returns the year/month equivalent of moving one month from current month(including when passing year beginning)</returns>
    ''' <remarks></remarks>
    Private Function DateCalc(ByRef Year As Integer, ByRef Month As Integer, ByVal Diffs As Integer) As String
        ' Year and Month are ByRef and are overwritten with the result, so callers step their own
        ' variables in place. For example, 1402/11 with Diffs 3 gives 1403/2, and 1402/3 with
        ' Diffs -15 gives 1400/12.
        Dim tmpMonth As Integer = 0
        Dim tmpYear As Integer = 0
        If Diffs > 0 Then 'If we add 1 every thing is correct and it goes for next year
            If Month + Diffs <= 12 Then
                tmpMonth = Diffs + Month 'Simple increment
                tmpYear = Year
            Else 'Its more than a year so we need calculate the exact equavalent year/month
                ' tmp counts months into the following year. Month 11 with Diffs 27 gives tmp 26,
                ' which is month 2 plus two more years, so Year+3.
                Dim tmp = Diffs - (12 - Month) 'this is how much
                tmpYear = Year + 1
                '-------------------
                tmpMonth = tmp Mod 12
                If tmpMonth = 0 Then tmpMonth = 12 'If we get zero we conert it to 12
                '-------------------
                If tmp / 12 > 1 Then
                    ' A whole multiple of 12 lands on December, and the Year+1 above already
                    ' counted one of those years, hence the minus one. tmp 24 gives month 12 of
                    ' Year+2.
                    If tmp Mod 12 = 0 Then
                        Dim j As Integer
                        j = tmp \ 12
                        tmpYear = tmpYear + j - 1
                    Else
                        Dim L As Integer
                        L = tmp \ 12
                        tmpYear = tmpYear + L
                    End If

                End If
            End If
        Else
            ' Moving back exactly Month months lands on December of the previous year.
            If Math.Abs(Diffs) = Month Then 'we are in the beginning of a year
                tmpMonth = 12
                tmpYear = Year - 1
            ElseIf Math.Abs(Diffs) > Month Then
                ' j is negative here. VB Mod keeps the sign of j and \ truncates toward zero.
                ' Month 3 with Diffs -17 gives j -14, so month 12 + (-2) = 10 and L = -1, which is
                ' October two years back.
                Dim j As Integer = (Month + Diffs)
                tmpYear = Year - 1
                tmpMonth = 12 + (j Mod 12)

                If Math.Abs(j / 12) >= 1 Then
                    Dim L As Integer
                    L = j \ 12
                    tmpYear = tmpYear + L
                End If
            Else
                ' This also covers Diffs 0, which returns the input unchanged.
                tmpMonth = Month + Diffs
                tmpYear = Year
            End If
        End If
        '--------------
        Year = tmpYear
        Month = tmpMonth
        Return tmpYear & "/" & tmpMonth
    End Function
    ''' <summary>
    ''' This function store the change need to occor
    ''' when incrementing the month beginning moves to previous year
    ''' for examle you thought 12/1 + 1 = 1/2 but in fact it's (12-1)/1 = 11/1 and not 1/2
    ''' </summary>
    ''' <param name="Year"></param>
    ''' <param name="Month"></param>
    ''' <param name="Diffs"></param>
    ''' <returns>Returns the month and year of moving by n months</returns>
    ''' <remarks></remarks>
    Private Function DateCalcM(ByVal Year As Integer, ByVal Month As Integer, ByVal Diffs As Integer) As String
        ' Unlike DateCalc, the arguments are ByVal and stay untouched. Sums below 1 wrap into an
        ' earlier year and sums above 12 into a later one. For example, 1402/1 with Diffs -3
        ' gives "1401/10".
        Dim tmpMonth As Integer = 0
        Dim tmpYear As Integer = 0
        If Month + Diffs < 1 Then
            If (Month + Diffs) = 0 Then
                tmpMonth = 12
                tmpYear = Year - 1
            Else
                ' Mod binds before the subtraction, so this is 12 - (|Month+Diffs| Mod 12).
                tmpMonth = 12 - Math.Abs(Month + Diffs) Mod 12
                tmpYear = CInt(Year + Math.Floor((Month + Diffs - 1) / 12))
            End If

        Else
            tmpMonth = ((Month + Diffs - 1) Mod 12) + 1
            tmpYear = Year + (Month + Diffs - 1) \ 12
        End If

        Return tmpYear & "/" & tmpMonth
    End Function
    ''' <summary>
    ''' Convert the date/time to long date format
    ''' </summary>
    ''' <param name="mdate">input date/time</param>
    ''' <param name="calendart">calendar style(type) of the control</param>
    ''' <returns>Nothing</returns>
    ''' <remarks></remarks>
    Private Function ConvertAsLongDate(ByVal mdate As Date, ByVal calendart As CalendarStyle)
        ' This is declared without a return type and never returns a value, so callers get
        ' Nothing. Its work is the side effects: it rearranges the tblConversions columns like
        ' Conversions does and writes button text.
        Dim sf As String
        Dim sm As String
        '------------------
        If calendart = CalendarStyle.Gregorian Then

            btnGreg.Visible = False
            btnHijri.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 0.0!
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 50


            Dim MDateGr As String = mdate.ToString("yyyy/MM/dd", enCul)
            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")
            btnGreg.Text = mdate.ToString("dddd, MMMM dd, yyyy", enCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", enCul.DateTimeFormat) & ")"

        ElseIf calendart = CalendarStyle.Hijri Then

            btnHijri.Visible = False
            btnGreg.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 0.0!
            tblConversions.ColumnStyles(3).Width = 50

            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")


            btnGreg.Text = mdate.ToString("dddd, MMMM dd, yyyy", enCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", enCul.DateTimeFormat) & ")"
            btnHijri.Text = mdate.ToString("dddd, MMMM dd, yyyy", arCul.DateTimeFormat) & vbCrLf & "(" & mdate.ToString("yyyy/MM/dd", arCul.DateTimeFormat) & ")"

        Else

            btnJalali.Visible = False
            btnGreg.Visible = True
            btnHijri.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 0.0!

            Dim ml As String = mdate.Year & "/" & Format(mdate.Month, "00") & "/" & Format(mdate.Day, "00")

            Dim cal As New GregorianCalendar()
            Dim jal As String = mdate.Year & "/" & Format(mdate.Month, "00") & "/" & Format(mdate.Day, "00")

            Dim dv As Date
            dv = Shamsi2Miladi(jal)
            ' sf reads mdate as a Gregorian date through faCal, the same way Conversions builds
            ' sm.
            sf = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")

            btnJalali.Text = ShamsiWeekDay(sf) & " " & ShamsiDay(sf) & " " & ShamsiMonthName(sf) & " " & ShamsiYear(sf) & vbCrLf & "(" & sf & ")"

        End If
    End Function
    ''' <summary>
    ''' Convert the date/time to short date format
    ''' </summary>
    ''' <param name="mdate">input date/time</param>
    ''' <param name="calendart">calendar style(type) of the control</param>
    ''' <returns>String with short format</returns>
    ''' <remarks></remarks>
    Private Function ConvertAsShortDate(ByVal mdate As Date, ByVal calendart As CalendarStyle)
        ' Returns "yyyy/MM/dd" text in the selected calendar, but also hides buttons and resizes
        ' the tblConversions columns as a side effect. The Hijri text uses no _HijriCorrection.
        Dim sf As String
        Dim sm As String
        '------------------
        If calendart = CalendarStyle.Gregorian Then

            btnGreg.Visible = False
            btnHijri.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 0.0!
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 50


            Dim MDateGr As String = mdate.ToString("yyyy/MM/dd", enCul)
            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")

            Return mdate.ToString("yyyy/MM/dd", enCul.DateTimeFormat)

        ElseIf calendart = CalendarStyle.Hijri Then

            btnHijri.Visible = False
            btnGreg.Visible = True
            btnJalali.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 0.0!
            tblConversions.ColumnStyles(3).Width = 50

            sm = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")

            Return mdate.ToString("yyyy/MM/dd", arCul.DateTimeFormat)

        Else 'مخالف تقویم جلالی
            btnJalali.Visible = False
            btnGreg.Visible = True
            btnHijri.Visible = True
            tblConversions.ColumnStyles(1).Width = 50
            tblConversions.ColumnStyles(2).Width = 50
            tblConversions.ColumnStyles(3).Width = 0.0!

            Dim ml As String = mdate.Year & "/" & Format(mdate.Month, "00") & "/" & Format(mdate.Day, "00")


            Dim cal As New GregorianCalendar()
            Dim jal As String = mdate.Year & "/" & Format(mdate.Month, "00") & "/" & Format(mdate.Day, "00")


            Dim dv As Date
            dv = Shamsi2Miladi(jal)
            sf = faCal.GetYear(mdate) & "/" & Format(faCal.GetMonth(mdate), "00") & "/" & Format(faCal.GetDayOfMonth(mdate), "00")

            Return sf

        End If
    End Function

    ''' <summary>
    ''' Each value plus one gives the tblConversions column of that calendar's button.
    ''' </summary>
    Public Enum CalendarStyle
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum

    Public Delegate Sub DayClickEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)

    Public Enum DayType
        Local = 4
        Gregorian = 0
        Jalali = 2
        Hijri = 1
    End Enum
    ''' <summary>
    ''' Mode of displaying the title
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum TitleMode
        ''' <summary>
        ''' Full Title Style
        ''' </summary>
        ''' <remarks></remarks>
        Full = 0
        ''' <summary>
        ''' Brief Title Style
        ''' </summary>
        ''' <remarks></remarks>
        Brief = 1
    End Enum
    ''' <summary>
    ''' Mode of displaying the view
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum ViewMode
        ''' <summary>
        ''' Month View
        ''' </summary>
        ''' <remarks></remarks>
        Month = 0
        ''' <summary>
        ''' Year View
        ''' </summary>
        ''' <remarks></remarks>
        Year = 1
        ''' <summary>
        ''' Decade View
        ''' </summary>
        ''' <remarks></remarks>
        Decade = 2
        ''' <summary>
        ''' Century View
        ''' </summary>
        ''' <remarks></remarks>
        Century = 3
    End Enum
    ''' <summary>
    ''' Gregorian Weekdays
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum WeekDayGregorian
        ''' <summary>
        ''' Same numbering as DayNumber. None = 8 lies outside the week range.
        ''' </summary>
        Saturday = 1
        Sunday = 2
        Monday = 3
        Tuesday = 4
        Wednesday = 5
        Thursday = 6
        Friday = 7
        None = 8
    End Enum
    ''' <summary>
    ''' Jalali Weeks
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum WeekdayJalali
        ''' <summary>
        ''' 1 'شنبه
        ''' </summary>
        ''' <remarks></remarks>
        شنبه = 1
        ''' <summary>
        ''' 2 'یكشنبه
        ''' </summary>
        ''' <remarks></remarks>
        یکشنبه = 2
        ''' <summary>
        ''' 3 'دو شنبه
        ''' </summary>
        ''' <remarks></remarks>
        دوشنبه = 3
        ''' <summary>
        ''' 4 'سه شنبه
        ''' </summary>
        ''' <remarks></remarks>
        سهشنبه = 4
        ''' <summary>
        ''' 5 'چهارشنبه
        ''' </summary>
        ''' <remarks></remarks>
        چهارشنبه = 5
        ''' <summary>
        ''' 6 'پنجشنبه
        ''' </summary>
        ''' <remarks></remarks>
        پنجشنبه = 6
        ''' <summary>
        ''' 7 'جمعه
        ''' </summary>
        ''' <remarks></remarks>
        جمعه = 7
    End Enum
    Public Enum WeekdayHijri
        السَّبْتْ = 1
        الأَحَد = 2
        الإِثْنَيْنْ = 3
        الثُّلاَثَاءْ = 4
        الأَرْبِعَاء = 5
        الْخَمِيْسْ = 6
        الْجُمْعَة = 7
    End Enum
    ''' <summary>
    ''' The values match the month numbers 1 to 12 that Now stores, so a month number maps straight
    ''' onto a member.
    ''' </summary>
    Public Enum GregorianMonth
        January = 1
        February = 2
        March = 3
        April = 4
        May = 5
        June = 6
        July = 7
        August = 8
        September = 9
        October = 10
        November = 11
        December = 12
    End Enum
    Public Enum JalaliMonth
        فروردین = 1
        اردیبهشت = 2
        خرداد = 3
        تیر = 4
        مرداد = 5
        شهریور = 6
        مهر = 7
        آبان = 8
        آذر = 9
        دی = 10
        بهمن = 11
        اسفند = 12
    End Enum
    Public Enum HijriMonth
        المحرّم = 1
        صفر = 2
        ربيع_الاول = 3
        ربيع_الثانى = 4
        جمادى_الاول = 5
        جمادى_الثانى = 6
        رجب = 7
        شعبان = 8
        رمضان = 9
        شوّال = 10
        ذى_القعدة = 11
        ذى_الحجة = 12
    End Enum


End Class
