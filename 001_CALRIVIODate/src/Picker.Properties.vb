' Exposes the picker's designer-visible appearance and option settings and handles its forward and
' back navigation buttons. Each setter stores its backing field and then re-runs one or more of
' the class's refresh routines: title, subtitle, month-name and option-button fonts go through
' SetFonts; settings that change the weekday header go through SetDayLabels; colors, day fonts and
' display options call Now. The two click handlers set the shared MonthDif to +1 or -1 and then
' act on CalendarViewMode. Month view steps the active calendar system through DateCalc and
' CurMonth, while the year, decade and century views rewrite the header button btnT and the twelve
' cells M1 to M12 from the number held in btnT.Text or btnT.Tag.
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

#Region "Calendar Appearance"
    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property TitleType() As TitleMode
        Get
            Return _TitleType
        End Get
        Set(ByVal value As TitleMode)
            _TitleType = value
            ' Only the weekday header is rebuilt here; unlike most options, the day grid is not
            ' refreshed through Now.
            Call SetDayLabels()
        End Set
    End Property


    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property TitleFont() As Font
        Get
            Return _TitleFont
        End Get
        Set(ByVal value As Font)
            _TitleFont = value
            Call SetFonts()
        End Set
    End Property


    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property SubtitleFont() As Font
        Get
            Return _SubtitleFont
        End Get
        Set(ByVal value As Font)
            _SubtitleFont = value
            Call SetFonts()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property DaysFont() As Font
        Get
            Return _DaysFont
        End Get
        Set(ByVal value As Font)
            _DaysFont = value
            ' The day-number fonts go through Now instead of SetFonts, as do the previous-month
            ' and next-month day fonts below.
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property PrevMonthDaysFont() As Font
        Get
            Return _PrevMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _PrevMonthDaysFont = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property NextMonthDaysFont() As Font
        Get
            Return _NextMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _NextMonthDaysFont = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property MonthNameFont() As Font
        Get
            Return _MonthNameFont
        End Get
        Set(ByVal value As Font)
            _MonthNameFont = value
            Call SetFonts()
        End Set
    End Property


    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property OptionButtonFont() As Font
        Get
            Return _OptionsButtonFont
        End Get
        Set(ByVal value As Font)
            _OptionsButtonFont = value
            Call SetFonts()
        End Set
    End Property


    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property ThisMonthDayColor() As Color
        Get
            Return _ThisMonthDayColor
        End Get
        Set(ByVal value As Color)
            _ThisMonthDayColor = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property LastMonthDayColor() As Color
        Get
            Return _LastMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _LastMonthDaysColor = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property NextMonthDaysColor() As Color
        Get
            Return _NextMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _NextMonthDaysColor = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
    Public Property HolidaysColor() As Color
        Get
            Return _HolidaysColor
        End Get
        Set(ByVal value As Color)
            _HolidaysColor = value
            Call Now()
        End Set
    End Property
#End Region

#Region "Calendar Options"
    <System.ComponentModel.Category("Calendar Options")> _
    Public Property CalenderType() As CalendarStyle
        Get
            Return _CalendarType
        End Get
        Set(ByVal value As CalendarStyle)
            _CalendarType = value
            ' The order is labels first, then Today and Now. Switching calendar systems changes
            ' both the weekday header and the day grid.
            Call SetDayLabels()
            Call Today()
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property ShowPrevMonth() As Boolean
        Get
            Return _ShowPrevMonth
        End Get
        Set(ByVal value As Boolean)
            _ShowPrevMonth = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property ShowNextMonth() As Boolean
        Get
            Return _ShowNextMonth
        End Get
        Set(ByVal value As Boolean)
            _ShowNextMonth = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property WeekStartDay() As WeekDayGregorian
        Get
            Return _WeekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)
            ' Moving the first weekday shifts both the header labels and the column of every day,
            ' so both refresh routines run.
            _WeekStartDay = value
            Call SetDayLabels()
            Call Now()
        End Set
    End Property


    <System.ComponentModel.Category("Calendar Options")> _
    Public Property DayViewType() As DayType
        Get
            Return _DayViewType
        End Get
        Set(ByVal value As DayType)
            _DayViewType = value
            ' DayViewType only alters how the weekday header is labelled, so Now is not called.
            Call SetDayLabels()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property FirstHoliday() As WeekDayGregorian
        Get
            Return _FirstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            ' Both holiday weekdays only take effect through Now; setting both to the same day is
            ' not rejected here.
            _FirstHoliday = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public Property SecondHoliday() As WeekDayGregorian
        Get
            Return _SecondHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _SecondHoliday = value
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Options")> _
    Public ReadOnly Property CalendarViewMode() As ViewMode
        Get
            ' There is no setter, so the view mode can only be changed inside the class; the
            ' navigation handlers below branch on it.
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
            ' This clears the ±1 offset left behind by the last navigation click before Today and
            ' Now recompute with the new correction.
            MonthDif = 0
            Call Today()
            Call Now()
        End Set
    End Property

    <System.ComponentModel.Category("Calendar Appearance")> _
   Public Property SelectedDate() As String
        Get
            Return _SelectedDate
        End Get
        Set(ByVal value As String)
            ' Assigning this only stores the string; nothing is redrawn and the value is not
            ' checked as a date.
            _SelectedDate = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' One handler serves three buttons. If CalenderType matches none of the three styles in month
    ''' view, the click has no visible effect.
    ''' </summary>
    Private Sub DNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DNextMonth.Click, GlassButton1.Click, GlassButton4.Click
        MonthDif = 1
        If CalendarViewMode = ViewMode.Month Then

            If CalenderType = CalendarStyle.Gregorian Then
                ' DateCalc is expected to return "year/month". dg(0) is the year and dg(1) is the
                ' month, and both must parse as integers or CInt throws.
                Dim dg As String() = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim dg As String() = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim dg As String() = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            End If
        ElseIf CalendarViewMode = ViewMode.Year Then
            ' In year view the header text is the year itself, so it must be numeric for CDbl. For
            ' example, "2024" becomes "2025".
            btnT.Text = CStr(CDbl(btnT.Text) + 1)
        ElseIf CalendarViewMode = ViewMode.Decade Then
            ' The text is built from the old Tag before the increment, so it already shows the new
            ' decade. For example, Tag 2010 gives "2020 - 2029" and Tag becomes 2020.
            btnT.Text = CStr(btnT.Tag + 10 & " - " & btnT.Tag + 19)
            btnT.Tag += 10
            Dim t As Integer = CInt(btnT.Tag)
            ' The twelve cells show one year either side of the ten-year decade. With t = 2020, M1
            ' is 2019, M2 to M11 are 2020 to 2029, and M12 is 2030.
            M1.Text = CStr(t - 1)
            M2.Text = CStr(t)
            M3.Text = CStr(t + 1)
            M4.Text = CStr(t + 2)
            M5.Text = CStr(t + 3)
            M6.Text = CStr(t + 4)
            M7.Text = CStr(t + 5)
            M8.Text = CStr(t + 6)
            M9.Text = CStr(t + 7)
            M10.Text = CStr(t + 8)
            M11.Text = CStr(t + 9)
            M12.Text = CStr(t + 10)
        Else
            ' In century view Tag holds the first year of the span. For example, 2000 becomes 2100
            ' and the header reads "2100 - 2199".
            btnT.Tag += 100
            btnT.Text = CStr(btnT.Tag & " - " & btnT.Tag + 99)
            Dim t As Object = btnT.Tag
            btnT.Text = CStr(t & " - " & t + 99)
            ' In VB, & binds more loosely than + and -, so each side is computed before joining.
            ' With t = 2100, M1 is "2090 - 2099", M2 is "2100 - 2109" and M12 is "2200 - 2209".
            M1.Text = CStr(t - 10 & " - " & t - 1)
            M2.Text = CStr(t & " - " & t + 9)
            M3.Text = CStr(t + 10 & " - " & t + 19)
            M4.Text = CStr(t + 20 & " - " & t + 29)
            M5.Text = CStr(t + 30 & " - " & t + 39)
            M6.Text = CStr(t + 40 & " - " & t + 49)
            M7.Text = CStr(t + 50 & " - " & t + 59)
            M8.Text = CStr(t + 60 & " - " & t + 69)
            M9.Text = CStr(t + 70 & " - " & t + 79)
            M10.Text = CStr(t + 80 & " - " & t + 89)
            M11.Text = CStr(t + 90 & " - " & t + 99)
            M12.Text = CStr(t + 100 & " - " & t + 109)
        End If


    End Sub

    Private Sub DPrevMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DPrevMonth.Click, GlassButton2.Click, GlassButton3.Click
        ' This mirrors the forward handler with every step reversed. DateCalc receives -1, so
        ' month view moves back one month in the active calendar.
        MonthDif = -1
        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then
                Dim dg As String() = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim dg As String() = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim dg As String() = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif).Split(CChar("/"))
                Call CurMonth(CInt(dg(0)), CInt(dg(1)))
            End If
        ElseIf CalendarViewMode = ViewMode.Year Then
            ' For example, "2024" becomes "2023"; a non-numeric header makes CDbl throw.
            btnT.Text = CStr(CDbl(btnT.Text) - 1)
        ElseIf CalendarViewMode = ViewMode.Decade Then
            ' As in the forward case, the text comes from the old Tag. For example, Tag 2020 gives
            ' "2010 - 2019" and Tag becomes 2010.
            btnT.Text = CStr(btnT.Tag - 10 & " - " & btnT.Tag - 1)
            btnT.Tag -= 10
            Dim t As Integer = CInt(btnT.Tag)
            M1.Text = CStr(t - 1)
            M2.Text = CStr(t)
            M3.Text = CStr(t + 1)
            M4.Text = CStr(t + 2)
            M5.Text = CStr(t + 3)
            M6.Text = CStr(t + 4)
            M7.Text = CStr(t + 5)
            M8.Text = CStr(t + 6)
            M9.Text = CStr(t + 7)
            M10.Text = CStr(t + 8)
            M11.Text = CStr(t + 9)
            M12.Text = CStr(t + 10)
        Else
            ' Tag is an Object, so this subtraction is late-bound and needs Tag to hold a number.
            ' For example, 2100 becomes 2000 and the cells run from "1990 - 1999" to "2100 -
            ' 2109".
            btnT.Tag = btnT.Tag - 100
            btnT.Text = CStr(btnT.Tag & " - " & btnT.Tag + 99)
            Dim t As Object = btnT.Tag
            btnT.Text = CStr(t & " - " & t + 99)
            M1.Text = CStr(t - 10 & " - " & t - 1)
            M2.Text = CStr(t & " - " & t + 9)
            M3.Text = CStr(t + 10 & " - " & t + 19)
            M4.Text = CStr(t + 20 & " - " & t + 29)
            M5.Text = CStr(t + 30 & " - " & t + 39)
            M6.Text = CStr(t + 40 & " - " & t + 49)
            M7.Text = CStr(t + 50 & " - " & t + 59)
            M8.Text = CStr(t + 60 & " - " & t + 69)
            M9.Text = CStr(t + 70 & " - " & t + 79)
            M10.Text = CStr(t + 80 & " - " & t + 89)
            M11.Text = CStr(t + 90 & " - " & t + 99)
            M12.Text = CStr(t + 100 & " - " & t + 109)
        End If
    End Sub


End Class
