' Handles the control's forward and back navigation buttons and exposes its designer-visible
' appearance and option properties. Both click handlers branch on the current view mode. In month
' view they ask DateCalc for the neighbouring month of the active calendar system (Gregorian,
' Hijri or Jalali) and pass the result to CurMonth. In the other views they shift the number held
' in the title button btnT and relabel the twelve cells M1 to M12. Each property setter stores its
' backing field before calling its refresh routine (SetDayLabels, SetFonts, Today, Now or a change
' hook), so that routine already sees the new value; MonthDif is shared state that the handlers
' set to 1 or -1 and HijriCorrection sets to 0.
Imports System.Globalization
Imports System.ComponentModel

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

#Region "Private variables"

#End Region

#Region "Properties"
    'Title

    ' days font



#End Region

#Region "Extra properties"
    ''' <summary>
    ''' One handler serves three buttons, so every forward control behaves the same in every view
    ''' mode.
    ''' </summary>
    Private Sub DNextMonth_Click(sender As Object, e As EventArgs) Handles DNextMonth.Click, GlassButton1.Click, GlassButton4.Click
        ' Stored in the shared field as well as passed to DateCalc below; it stays at +1 until
        ' another handler or HijriCorrection changes it.
        MonthDif = 1

        ' Month view moves by one month; every other mode moves the range shown in btnT and the
        ' twelve cells.
        If CalendarViewMode = ViewMode.Month Then

            If CalenderType = CalendarStyle.Gregorian Then


                ' Each calendar system keeps its own current year and month fields, so only the
                ' active system's pair is advanced. DateCalc returns a slash-separated string, and
                ' its first two parts go to CurMonth in order.
                Dim N() As String = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))

            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim N() As String = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))


            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim N() As String = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))

            End If


        Else

            ' Year view moves the title by one year, decade view by ten years, and the remaining
            ' branch moves it by a century.
            If CalendarViewMode = ViewMode.Year Then

                ' Text is a String, so this relies on Visual Basic's loose conversion: the title
                ' text is parsed as a number, incremented and written back, e.g. "1402" becomes
                ' "1403".
                btnT.Text += 1
            ElseIf CalendarViewMode = ViewMode.Decade Then
                ' Tag holds the first year of the shown decade. The label is built from the old
                ' Tag before Tag advances, e.g. Tag 2020 gives "2030 - 2039" and then Tag becomes
                ' 2030.
                btnT.Text = btnT.Tag + 10 & " - " & btnT.Tag + 19
                btnT.Tag += 10

                Dim y As Integer = btnT.Tag

                ' The twelve cells cover the ten years of the decade plus one year on each side;
                ' with y = 2030, M1 shows 2029 and M12 shows 2040.
                M1.Text = y - 1
                M2.Text = y
                M3.Text = y + 1
                M4.Text = y + 2
                M5.Text = y + 3
                M6.Text = y + 4
                M7.Text = y + 5
                M8.Text = y + 6
                M9.Text = y + 7
                M10.Text = y + 8
                M11.Text = y + 9
                M12.Text = y + 10

            Else
                ' In this branch Tag holds the first year of a century. For example, 1900 becomes
                ' 2000 and the title reads "2000 - 2099".
                btnT.Tag += 100
                btnT.Text = btnT.Tag & " - " & btnT.Tag + 99

                Dim y = btnT.Tag

                btnT.Text = y & " - " & y + 99
                ' Each cell names a decade, starting one decade before the century and ending one
                ' decade after it; with y = 2000, M1 is "1990 - 1999" and M12 is "2100 - 2109".
                M1.Text = y - 10 & " - " & y - 1
                M2.Text = y & " - " & y + 9
                M3.Text = y + 10 & " - " & y + 19
                M4.Text = y + 20 & " - " & y + 29
                M5.Text = y + 30 & " - " & y + 39
                M6.Text = y + 40 & " - " & y + 49
                M7.Text = y + 50 & " - " & y + 59
                M8.Text = y + 60 & " - " & y + 69
                M9.Text = y + 70 & " - " & y + 79
                M10.Text = y + 80 & " - " & y + 89
                M11.Text = y + 90 & " - " & y + 99
                M12.Text = y + 100 & " - " & y + 109
            End If


        End If


    End Sub
    ''' <summary>
    ''' This handler mirrors the forward handler with every step negated and also serves three
    ''' buttons.
    ''' </summary>
    Private Sub DPrevMonth_Click(sender As Object, e As EventArgs) Handles DPrevMonth.Click, GlassButton2.Click, GlassButton3.Click
        MonthDif = -1


        If CalendarViewMode = ViewMode.Month Then
            If CalenderType = CalendarStyle.Gregorian Then


                Dim N() As String = DateCalc(CurrentYearGr, CurrentMonthGr, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))

            ElseIf CalenderType = CalendarStyle.Hijri Then
                Dim N() As String = DateCalc(CurrentYearHj, CurrentMonthHj, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))


            ElseIf CalenderType = CalendarStyle.Jalali Then
                Dim N() As String = DateCalc(CurrentYearJa, CurrentMonthJa, MonthDif).Split("/"c)
                CurMonth(N(0), N(1))

            End If

        Else

            If CalendarViewMode = ViewMode.Year Then

                ' The same string-to-number conversion as the forward case, so "1402" becomes
                ' "1401".
                btnT.Text -= 1

            ElseIf CalendarViewMode = ViewMode.Decade Then
                ' The label is built from the old Tag before it drops, e.g. Tag 2030 gives "2020 -
                ' 2029" and then Tag becomes 2020.
                btnT.Text = btnT.Tag - 10 & " - " & btnT.Tag - 1
                btnT.Tag -= 10

                Dim y As Integer = btnT.Tag

                M1.Text = y - 1
                M2.Text = y
                M3.Text = y + 1
                M4.Text = y + 2
                M5.Text = y + 3
                M6.Text = y + 4
                M7.Text = y + 5
                M8.Text = y + 6
                M9.Text = y + 7
                M10.Text = y + 8
                M11.Text = y + 9
                M12.Text = y + 10

            Else
                ' Tag moves back a century first and the labels are rebuilt from the new value;
                ' with y = 1900, M1 is "1890 - 1899".
                btnT.Tag -= 100
                btnT.Text = btnT.Tag & " - " & btnT.Tag + 99

                Dim y = btnT.Tag

                btnT.Text = y & " - " & y + 99
                M1.Text = y - 10 & " - " & y - 1
                M2.Text = y & " - " & y + 9
                M3.Text = y + 10 & " - " & y + 19
                M4.Text = y + 20 & " - " & y + 29
                M5.Text = y + 30 & " - " & y + 39
                M6.Text = y + 40 & " - " & y + 49
                M7.Text = y + 50 & " - " & y + 59
                M8.Text = y + 60 & " - " & y + 69
                M9.Text = y + 70 & " - " & y + 79
                M10.Text = y + 80 & " - " & y + 89
                M11.Text = y + 90 & " - " & y + 99
                M12.Text = y + 100 & " - " & y + 109
            End If


        End If
    End Sub

    ''' <summary>
    ''' The Category attribute groups these properties under a heading in the designer's property
    ''' grid.
    ''' </summary>
    <Category("Calendar Appearance")>
    Public Property TitleType() As TitleMode
        Get
            Return _TitleType
        End Get
        Set(ByVal value As TitleMode)
            _TitleType = value
            ' The title mode affects how the day header labels are worded, so they are rebuilt
            ' right away.
            SetDayLabels()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property TitleFont() As Font
        Get
            Return _TitleFont
        End Get
        Set(ByVal value As Font)
            _TitleFont = value
            ' Title, subtitle, month name and option button fonts are all applied through SetFonts
            ' rather than through the day grid.
            SetFonts()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property SubtitleFont() As Font
        Get
            Return _SubtitleFont
        End Get
        Set(ByVal value As Font)
            _SubtitleFont = value
            SetFonts()
        End Set
    End Property

    '''''''''''''''''''''''''''Days font Calender Appearance''''''''''''''''''''''''''''
    <Category("Calendar Appearance")>
    Public Property DaysFont() As Font
        Get
            Return _DaysFont
        End Get
        Set(ByVal value As Font)
            _DaysFont = value
            ' Fonts and colours of the day cells are applied by calling Now after the field is
            ' stored.
            Call Now()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property PrevMonthDaysFont() As Font
        Get
            Return _PrevMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _PrevMonthDaysFont = value

            Call Now()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property NextMonthDaysFont() As Font
        Get
            Return _NextMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _NextMonthDaysFont = value
            Call Now()
        End Set
    End Property

    <Category("Calendar Appearance")>
    Public Property MonthNameFont() As Font
        Get
            Return _MonthNameFont
        End Get
        Set(ByVal value As Font)
            _MonthNameFont = value
            SetFonts()
        End Set
    End Property

    <Category("Calendar Appearance")>
    Public Property OptionButtonFont() As Font
        Get
            Return _OptionsButtonFont
        End Get
        Set(ByVal value As Font)
            _OptionsButtonFont = value
            SetFonts()
        End Set
    End Property

    '''''''''''''''''''''''''''days colorsCalender Appearance ''''''''''''''''''''''''''''

    <Category("Calendar Appearance")>
    Public Property ThisMonthDayColor() As Color
        Get
            Return _ThisMonthDayColor
        End Get
        Set(ByVal value As Color)

            _ThisMonthDayColor = value
            Call Now()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property LastMonthDayColor() As Color
        Get
            Return _LastMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _LastMonthDaysColor = value
            Call Now()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property NextMonthDaysColor() As Color
        Get
            Return _NextMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _NextMonthDaysColor = value
            Call Now()
        End Set
    End Property
    <Category("Calendar Appearance")>
    Public Property HolidaysColor() As Color
        Get
            Return _HolidaysColor
        End Get
        Set(ByVal value As Color)
            _HolidaysColor = value
            Call Now()
        End Set
    End Property

    '''''''''''''''''''''''''''Calendar Options''''''''''''''''''''''''''''
    <Category("Calendar Options")>
    Public Property CalenderType() As CalendarStyle
        Get
            Return _CalendarType
        End Get
        Set(ByVal value As CalendarStyle)
            ' The field is set first so SetDayLabels, Today and Now all work in the new calendar
            ' system. Header labels are rebuilt before the current date and the grid.
            _CalendarType = value

            SetDayLabels()
            Call Today()
            Call Now()

        End Set
    End Property

    <Category("Calendar Options")>
    Public Property ShowPrevMonth() As Boolean
        Get
            Return _ShowPrevMonth
        End Get
        Set(ByVal value As Boolean)
            ' Whether neighbouring months' days fill the grid is read during the Now call that
            ' follows.
            _ShowPrevMonth = value

            Call Now()
        End Set
    End Property
    <Category("Calendar Options")>
    Public Property ShowNextMonth() As Boolean
        Get
            Return _ShowNextMonth
        End Get
        Set(ByVal value As Boolean)
            _ShowNextMonth = value
            Call Now()
        End Set
    End Property

    <Category("Calendar Options")>
    Public Property WeekStartDay() As WeekDayGregorian
        Get
            Return _WeekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)
            ' Changing the first weekday reorders the header labels and the grid columns, so both
            ' are refreshed in that order.
            _WeekStartDay = value

            SetDayLabels()
            Call Now()

        End Set
    End Property

    <Category("Calendar Options")>
    Public Property DayViewType() As DayType
        Get
            Return _DayViewType
        End Get
        Set(ByVal value As DayType)
            _DayViewType = value

            ' Only the header labels depend on this setting; the day grid is not refreshed.
            SetDayLabels()
        End Set
    End Property


    <Category("Calendar Options")>
    Public Property FirstHoliday() As WeekDayGregorian
        Get
            Return _FirstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            ' Holiday weekdays are marked when Now runs, so each holiday setter calls it.
            _FirstHoliday = value
            Call Now()

        End Set
    End Property

    <Category("Calendar Options")>
    Public Property SecondHoliday As WeekDayGregorian
        Get
            Return _SecondHoliday
        End Get
        Set(value As WeekDayGregorian)
            _SecondHoliday = value
            Call Now()

        End Set
    End Property
    <Category("Calendar Options")>
    Public Property ShowConversions As Boolean
        Get
            Return _ShowConversions
        End Get
        Set(value As Boolean)
            _ShowConversions = value
            ' The change hook runs only after the new flag is stored, so it can read
            ' ShowConversions directly.
            OnShowConversionChanged()
        End Set
    End Property
    <Category("Calendar Options")>
    Public Property ShowEvents As Boolean
        Get
            Return _ShowEvents
        End Get
        Set(value As Boolean)
            ' The change hook runs after the flag is stored, as with ShowConversions.
            _ShowEvents = value
            OnShowEventsChanged()
        End Set
    End Property
    ''' <summary>
    ''' No setter: the view mode changes only through the backing field inside the class.
    ''' </summary>
    <Category("Calendar Options")>
    Public ReadOnly Property CalendarViewMode As ViewMode
        Get
            Return _CalendarViewMode
        End Get

    End Property
    '''''''''''''''''''''''''''general''''''''''''''''''''''

    <Category("Calendar Options")>
    Public Property HijriCorrection() As Integer
        Get
            Return _HijriCorrection
        End Get
        Set(ByVal value As Integer)
            ' A new offset shifts Hijri dates, so the month offset is reset to zero before Today
            ' and Now recompute the display.
            _HijriCorrection = value
            MonthDif = 0
            Today()
            Now()
            ' After recomputing, the selection button is hidden and the first conversions column
            ' collapses to zero width, so no earlier selection stays on show.
            btnSelected.Visible = False
            tblConversions.ColumnStyles(0).Width = 0
        End Set
    End Property

    ''' <summary>
    ''' Read-only: the selected date is exposed as a string and set only inside the class.
    ''' </summary>
    <Category("Calendar Appearance")>
    Public ReadOnly Property SelectedDate() As String
        Get
            Return _SelectedDate
        End Get
    End Property


#End Region


End Class
