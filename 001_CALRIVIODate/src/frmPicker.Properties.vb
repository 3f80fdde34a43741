' Handles the picker's forward and back navigation and exposes its appearance and option settings.
' Both click handlers read CalendarViewMode. In month view they shift the current month of the
' active calendar by MonthDif through DateCalc and CurMonth. In year, decade and the remaining
' view they step the numbers on btnT and the twelve M buttons by one, ten or a hundred years. Each
' property setter stores its backing field and then calls SetFonts, SetDayLabels, Today or Now, so
' a change shows without another call. MonthDif is shared state: the handlers set it to 1 or -1,
' and HijriCorrection resets it to 0.
Option Explicit On
Partial Friend Class frmPicker
    Inherits System.Windows.Forms.Form

#Region "EVENT"
    ''' <summary>
    ''' Runs for three buttons. MonthDif is set before branching, so DateCalc and any later code
    ''' that reads the field see a step of one month forward.
    ''' </summary>
    Private Sub DNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DNextMonth.Click, GlassButton1.Click, GlassButton4.Click
        MonthDif = 1
        If Me.CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                ' DateCalc gets the Gregorian year and month plus the step and returns a
                ' slash-separated string, whose first two parts go to CurMonth. The Hijri and
                ' Jalali branches do the same with their own current year and month fields, so
                ' only the calendar chosen by CalenderType moves.
                Dim grDate As String = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif)
                Dim grParts() As String = grDate.Split("/"c)
                CurMonth(grParts(0), grParts(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim hjDate As String = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif)
                Dim hjParts() As String = hjDate.Split("/"c)
                CurMonth(hjParts(0), hjParts(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim jaDate As String = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif)
                Dim jaParts() As String = jaDate.Split("/"c)
                CurMonth(jaParts(0), jaParts(1))
            End If
        ElseIf Me.CalendarViewMode = ViewMode.Year Then

            ' btnT.Text holds a year in this view. VB converts the text to a number, adds one and
            ' stores the result back as text, so 2024 becomes 2025. Text that is not numeric
            ' raises an InvalidCastException.
            btnT.Text += 1
        ElseIf Me.CalendarViewMode = ViewMode.Decade Then

            ' The Tag holds the decade's first year and is read before it is advanced, so the
            ' title uses the old Tag plus 10 and plus 19: Tag 2020 gives "2030 - 2039", and then
            ' Tag becomes 2030.
            btnT.Text = (btnT.Tag + 10) & " - " & (btnT.Tag + 19)
            btnT.Tag += 10
            ' The twelve buttons run from one year before the decade to one year after it: for Tag
            ' 2030, M1 is 2029 and M12 is 2040.
            Dim yearTag As Integer = btnT.Tag
            M1.Text = yearTag - 1
            M2.Text = yearTag
            M3.Text = yearTag + 1
            M4.Text = yearTag + 2
            M5.Text = yearTag + 3
            M6.Text = yearTag + 4
            M7.Text = yearTag + 5
            M8.Text = yearTag + 6
            M9.Text = yearTag + 7
            M10.Text = yearTag + 8
            M11.Text = yearTag + 9
            M12.Text = yearTag + 10
        Else

            ' Any view mode other than Month, Year or Decade takes this branch. Unlike the decade
            ' case, Tag is advanced first and the title is built from the new value: Tag 2000
            ' becomes 2100 and the title reads "2100 - 2199".
            btnT.Tag += 100
            btnT.Text = btnT.Tag & " - " & (btnT.Tag + 99)
            Dim centuryTag = btnT.Tag
            btnT.Text = centuryTag & " - " & (centuryTag + 99)

            ' & binds more loosely than + and -, so each side of " - " is computed before joining.
            ' For centuryTag 2100, M1 is "2090 - 2099" and M12 is "2200 - 2209": one decade before the
            ' century to one decade after it.
            M1.Text = centuryTag - 10 & " - " & centuryTag - 1
            M2.Text = centuryTag & " - " & centuryTag + 9
            M3.Text = centuryTag + 10 & " - " & centuryTag + 19
            M4.Text = centuryTag + 20 & " - " & centuryTag + 29
            M5.Text = centuryTag + 30 & " - " & centuryTag + 39
            M6.Text = centuryTag + 40 & " - " & centuryTag + 49
            M7.Text = centuryTag + 50 & " - " & centuryTag + 59
            M8.Text = centuryTag + 60 & " - " & centuryTag + 69
            M9.Text = centuryTag + 70 & " - " & centuryTag + 79
            M10.Text = centuryTag + 80 & " - " & centuryTag + 89
            M11.Text = centuryTag + 90 & " - " & centuryTag + 99
            M12.Text = centuryTag + 100 & " - " & centuryTag + 109
        End If
    End Sub

    ''' <summary>
    ''' Mirrors DNextMonth_Click for three other buttons. MonthDif is -1, so month view steps back
    ''' one month through the same DateCalc and CurMonth path.
    ''' </summary>
    Private Sub DPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DPrevMonth.Click, GlassButton2.Click, GlassButton3.Click
        MonthDif = -1
        If Me.CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                Dim grDate As String = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif)
                Dim grParts() As String = grDate.Split("/"c)
                CurMonth(grParts(0), grParts(1))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim hjDate As String = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif)
                Dim hjParts() As String = hjDate.Split("/"c)
                CurMonth(hjParts(0), hjParts(1))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim jaDate As String = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif)
                Dim jaParts() As String = jaDate.Split("/"c)
                CurMonth(jaParts(0), jaParts(1))
            End If
        ElseIf Me.CalendarViewMode = ViewMode.Year Then

            ' Same text-to-number conversion as the forward case, subtracting one: 2024 becomes
            ' 2023.
            btnT.Text -= 1
        ElseIf Me.CalendarViewMode = ViewMode.Decade Then

            ' Built from the old Tag before it drops by ten: Tag 2020 gives "2010 - 2019". Tag
            ' then becomes 2010, and M1 to M12 show 2009 to 2020.
            btnT.Text = (btnT.Tag - 10) & " - " & (btnT.Tag - 1)
            btnT.Tag -= 10
            Dim yearTag As Integer = btnT.Tag
            M1.Text = yearTag - 1
            M2.Text = yearTag
            M3.Text = yearTag + 1
            M4.Text = yearTag + 2
            M5.Text = yearTag + 3
            M6.Text = yearTag + 4
            M7.Text = yearTag + 5
            M8.Text = yearTag + 6
            M9.Text = yearTag + 7
            M10.Text = yearTag + 8
            M11.Text = yearTag + 9
            M12.Text = yearTag + 10
        Else

            ' Tag drops by a hundred before the titles are built. Tag 2100 becomes 2000, so btnT
            ' reads "2000 - 2099", M1 reads "1990 - 1999" and M12 reads "2100 - 2109".
            btnT.Tag -= 100
            btnT.Text = btnT.Tag & " - " & (btnT.Tag + 99)
            Dim centuryTag = btnT.Tag
            btnT.Text = centuryTag & " - " & (centuryTag + 99)

            M1.Text = centuryTag - 10 & " - " & centuryTag - 1
            M2.Text = centuryTag & " - " & centuryTag + 9
            M3.Text = centuryTag + 10 & " - " & centuryTag + 19
            M4.Text = centuryTag + 20 & " - " & centuryTag + 29
            M5.Text = centuryTag + 30 & " - " & centuryTag + 39
            M6.Text = centuryTag + 40 & " - " & centuryTag + 49
            M7.Text = centuryTag + 50 & " - " & centuryTag + 59
            M8.Text = centuryTag + 60 & " - " & centuryTag + 69
            M9.Text = centuryTag + 70 & " - " & centuryTag + 79
            M10.Text = centuryTag + 80 & " - " & centuryTag + 89
            M11.Text = centuryTag + 90 & " - " & centuryTag + 99
            M12.Text = centuryTag + 100 & " - " & centuryTag + 109
        End If

    End Sub
#End Region

#Region "PROPERTY"
    ''' <summary>
    ''' The Category attribute groups this property under Calendar Appearance in a property grid.
    ''' Setting it stores the mode and then rebuilds the day labels through SetDayLabels.
    ''' </summary>
    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property TitleType() As TitleMode
        Get
            Return _TitleType
        End Get
        Set(ByVal value As TitleMode)

            _TitleType = value
            SetDayLabels()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property TitleFont() As Font
        Get
            Return _TitleFont
        End Get
        Set(ByVal value As Font)

            ' Each font setter that calls SetFonts stores its field first, so anything SetFonts
            ' runs that reads these properties sees the new font.
            _TitleFont = value
            SetFonts()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property SubtitleFont() As Font
        Get
            Return _SubtitleFont
        End Get
        Set(ByVal value As Font)

            _SubtitleFont = value
            SetFonts()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property DaysFont() As Font
        Get
            Return _DaysFont
        End Get
        Set(ByVal value As Font)

            ' The day fonts and the colour properties below go through Now() instead of SetFonts.
            ' The field is set first, so code reached from Now() reads the new value.
            _DaysFont = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property PrevMonthDaysFont() As Font
        Get
            Return _PrevMonthDaysFont
        End Get
        Set(ByVal value As Font)

            _PrevMonthDaysFont = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property NextMonthDaysFont() As Font
        Get
            Return _NextMonthDaysFont
        End Get
        Set(ByVal value As Font)

            _NextMonthDaysFont = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property MonthNameFont() As Font
        Get
            Return _MonthNameFont
        End Get
        Set(ByVal value As Font)

            _MonthNameFont = value
            SetFonts()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property OptionButtonFont() As Font
        Get
            Return _OptionsButtonFont
        End Get
        Set(ByVal value As Font)

            _OptionsButtonFont = value
            SetFonts()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property ThisMonthDayColor() As Color
        Get
            Return _ThisMonthDayColor
        End Get
        Set(ByVal value As Color)

            _ThisMonthDayColor = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property LastMonthDayColor() As Color
        Get
            Return _LastMonthDaysColor
        End Get
        Set(ByVal value As Color)

            _LastMonthDaysColor = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property NextMonthDaysColor() As Color
        Get
            Return _NextMonthDaysColor
        End Get
        Set(ByVal value As Color)

            _NextMonthDaysColor = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property HolidaysColor() As Color
        Get
            Return _HolidaysColor
        End Get
        Set(ByVal value As Color)

            _HolidaysColor = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property CalenderType() As CalendarStyle
        Get
            Return _CalendarType
        End Get
        Set(ByVal value As CalendarStyle)

            ' Changing the calendar runs three steps in this order: SetDayLabels, then Today(),
            ' then Now(). The field is assigned before all of them, so each step and the click
            ' handlers branch on the new CalendarStyle.
            _CalendarType = value
            SetDayLabels()
            Today()
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property ShowPrevMonth() As Boolean
        Get
            Return _ShowPrevMonth
        End Get
        Set(ByVal value As Boolean)

            ' ShowPrevMonth and ShowNextMonth only store the flag and call Now(). They do not
            ' touch the day labels.
            _ShowPrevMonth = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property ShowNextMonth() As Boolean
        Get
            Return _ShowNextMonth
        End Get
        Set(ByVal value As Boolean)

            _ShowNextMonth = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property WeekStartDay() As WeekDayGregorian
        Get
            Return _WeekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)

            ' WeekStartDay both rebuilds the labels and calls Now(), while DayViewType and
            ' TitleType only rebuild the labels.
            _WeekStartDay = value
            SetDayLabels()
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property DayViewType() As DayType
        Get
            Return _DayViewType
        End Get
        Set(ByVal value As DayType)

            _DayViewType = value
            SetDayLabels()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property FirstHoliday() As WeekDayGregorian
        Get
            Return _FirstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)

            ' The two holiday setters and HolidaysColor share the same pattern: store the value,
            ' then call Now(), so a change of holiday day or colour needs no further call.
            _FirstHoliday = value
            Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property SecondHoliday() As WeekDayGregorian
        Get
            Return _SecondHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)

            _SecondHoliday = value
            Now()
        End Set
    End Property

    ''' <summary>
    ''' Read-only here. Both click handlers branch on this value: month, year and decade each have
    ''' their own branch, and every other value gets the hundred-year range.
    ''' </summary>
    <System.ComponentModel.Category("Calendar Options")> _
    Public ReadOnly Property CalendarViewMode() As ViewMode
        Get
            Return _CalendarViewMode
        End Get
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property HijriCorrection() As Integer
        Get
            Return _HijriCorrection
        End Get
        Set(ByVal value As Integer)

            _HijriCorrection = value
            ' MonthDif is reset to 0 before Today() and Now() run. Code that reads MonthDif during
            ' those calls then finds no step, rather than the 1 or -1 left by the last navigation
            ' click.
            MonthDif = 0
            Today()
            Now()
        End Set
    End Property

    ''' <summary>
    ''' Exposes _SelectedDate as a string with no setter, so callers can read the chosen date but
    ''' cannot assign it through this property.
    ''' </summary>
    <System.ComponentModel.Category("Calendar Appearance")> _
    Public ReadOnly Property SelectedDate() As String
        Get
            Return _SelectedDate
        End Get
    End Property
#End Region

#Region "CUSTOM EVENT"
#End Region

End Class
