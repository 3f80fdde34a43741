' Exposes the calendar control's designer settings and handles the buttons that step the view
' forward or back. Each property setter stores its value in a backing field and then calls one or
' more refresh routines (SetDayLabels, SetFonts, Today, Now), depending on the setting. The two
' click handlers set _monthDif to 1 or -1 and branch on CalendarViewMode. In month view they get
' the neighbouring year and month of the active calendar from DateCalc and pass them to CurMonth.
' In the other views they rewrite btnT and M1 through M12 as numeric ranges, keeping the range
' start in btnT.Tag.
Imports System.ComponentModel
Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

#Region " Private Fields "

#End Region ' Private Fields End

#Region " Properties "

    '\\ Appearance \\

    <Category("Calendar Appearance")> _
    Public Property TitleType() As TitleMode
        Get
            Return _titleType
        End Get
        Set(ByVal value As TitleMode)
            ' Changing the title mode calls only SetDayLabels. Unlike the day font and colour
            ' setters, it does not call Now().
            _titleType = value

            SetDayLabels()
        End Set
    End Property

    ''' <summary>
    ''' CategoryAttribute only groups these properties under a heading in the designer's property
    ''' grid.
    ''' </summary>
    <Category("Calendar Appearance")> _
    Public Property TitleFont() As Font
        Get
            Return _titleFont
        End Get
        Set(ByVal value As Font)
            _titleFont = value
            ' Title, subtitle, month name and option button fonts all follow the same pattern:
            ' store the field, then call SetFonts.
            SetFonts()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property SubtitleFont() As Font
        Get
            Return _subtitleFont
        End Get
        Set(ByVal value As Font)
            _subtitleFont = value

            SetFonts()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property DaysFont() As Font
        Get
            Return _daysFont
        End Get
        Set(ByVal value As Font)
            _daysFont = value

            ' Fonts for day cells call Now() instead of SetFonts, as the day colour, holiday and
            ' show-month setters also do.
            Now()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property PrevMonthDaysFont() As Font
        Get
            Return _prevMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _prevMonthDaysFont = value
            Now()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property NextMonthDaysFont() As Font
        Get
            Return _nextMonthDaysFont
        End Get
        Set(ByVal value As Font)
            _nextMonthDaysFont = value
            Now()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property MonthNameFont() As Font
        Get
            Return _monthNameFont
        End Get
        Set(ByVal value As Font)
            _monthNameFont = value

            SetFonts()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property OptionButtonFont() As Font
        Get
            Return _optionsButtonFont
        End Get
        Set(ByVal value As Font)
            _optionsButtonFont = value
            SetFonts()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property ThisMonthDayColor() As Color
        Get
            Return _thisMonthDayColor
        End Get
        Set(ByVal value As Color)
            _thisMonthDayColor = value
            Now()
        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property LastMonthDayColor() As Color
        Get
            Return _lastMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _lastMonthDaysColor = value

            Now()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for LastMonthDayColor. A class-level Dim is private.
    ''' </summary>
    Dim _lastMonthDaysColor As Color
    <Category("Calendar Appearance")> _
    Public Property NextMonthDaysColor() As Color
        Get
            Return _nextMonthDaysColor
        End Get
        Set(ByVal value As Color)
            _nextMonthDaysColor = value
            Now()
        End Set
    End Property
    ''' <summary>
    ''' Backing field for NextMonthDaysColor.
    ''' </summary>
    Dim _nextMonthDaysColor As Color
    <Category("Calendar Appearance")> _
    Public Property HolidaysColor() As Color
        Get
            Return _holidaysColor
        End Get
        Set(ByVal value As Color)
            _holidaysColor = value

            Now()
        End Set
    End Property

    '\\ CalendarOptions \\

    <Category("Calendar Options")> _
    Public Property CalenderType() As CalendarStyle
        Get
            Return _calendarType
        End Get
        Set(ByVal value As CalendarStyle)
            ' Switching the calendar system runs three calls in this order: SetDayLabels, Today,
            ' then Now.
            _calendarType = value

            SetDayLabels()
            Today()
            Now()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property ShowPrevMonth() As Boolean
        Get
            Return _showPrevMonth
        End Get
        Set(ByVal value As Boolean)
            _showPrevMonth = value

            Now()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property ShowNextMonth() As Boolean
        Get
            Return _showNextMonth
        End Get
        Set(ByVal value As Boolean)
            _showNextMonth = value
            Now()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property WeekStartDay() As WeekDayGregorian
        Get
            Return _weekStartDay
        End Get
        Set(ByVal value As WeekDayGregorian)
            _weekStartDay = value

            SetDayLabels()
            Now()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property DayViewType() As DayType
        Get
            Return _dayViewType
        End Get
        Set(ByVal value As DayType)
            _dayViewType = value

            ' The day view type calls only SetDayLabels, with no Now() call.
            SetDayLabels()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property FirstHoliday() As WeekDayGregorian
        Get
            Return _firstHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _firstHoliday = value

            Now()
        End Set
    End Property
    <Category("Calendar Options")> _
    Public Property SecondHoliday() As WeekDayGregorian
        Get
            Return _secondHoliday
        End Get
        Set(ByVal value As WeekDayGregorian)
            _secondHoliday = value

            Now()
        End Set
    End Property

    ''' <summary>
    ''' There is no setter, so the branch taken by the click handlers depends on whatever assigns
    ''' _calendarViewMode directly.
    ''' </summary>
    <Category("Calendar Options")> _
    Public ReadOnly Property CalendarViewMode() As ViewMode
        Get
            Return _calendarViewMode
        End Get
    End Property
    <Category("Calendar Options")> _
    Public Property HijriCorrection() As Integer
        Get
            Return _hijriCorrection
        End Get
        Set(ByVal value As Integer)
            _hijriCorrection = value
            ' The navigation handlers leave _monthDif at 1 or -1. It is reset to 0 here before
            ' Today() and Now() run for the new correction.
            _monthDif = 0
            Today()
            Now()

        End Set
    End Property

    <Category("Calendar Appearance")> _
    Public Property SelectedDate() As String
        Get
            Return _selectedDate
        End Get
        Set(ByVal value As String)
            ' The string is stored as given, with no parsing or refresh.
            _selectedDate = value
        End Set
    End Property

#End Region ' Properties End

#Region "Events"

#End Region

#Region "Buttons"

    ''' <summary>
    ''' This handler serves DNextMonth, GlassButton1 and GlassButton4 alike. _monthDif is set even
    ''' when the view is not the month view.
    ''' </summary>
    Private Sub DNextMonth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DNextMonth.Click, GlassButton1.Click, GlassButton4.Click
        _monthDif = 1

        If Me.CalendarViewMode = ViewMode.Month Then
            If Me.CalenderType = CalendarStyle.Gregorian Then

                ' DateCalc returns year and month as text separated by "/". Element 0 is the year
                ' and element 1 is the month, both passed to CurMonth. If the calendar type
                ' matches none of the three branches, nothing is redrawn.
                Dim Data As String = DateCalc(_currentYearGr, _currentMonthGr, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)

                ' CInt throws if a part is not numeric or if the string has fewer than two parts.
                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            ElseIf Me.CalenderType = CalendarStyle.Hijri Then
                Dim Data As String = DateCalc(_currentYearHj, _currentMonthHj, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)
                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            ElseIf Me.CalenderType = CalendarStyle.Jalali Then
                Dim Data As String = DateCalc(_currentYearJa, _currentMonthJa, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)
                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            End If
        ElseIf Me.CalendarViewMode = ViewMode.Year Then
            ' Relies on implicit conversion: the button text is turned into a number, increased by
            ' 1 and written back. Non-numeric text throws InvalidCastException.
            btnT.Text += 1
        ElseIf Me.CalendarViewMode = ViewMode.Decade Then

            ' The label is built from the old Tag before Tag moves on. With Tag 100, the text
            ' becomes "110 - 119" and Tag becomes 110.
            btnT.Text = btnT.Tag + 10 & " - " & btnT.Tag + 19
            btnT.Tag += 10

            Dim AnoAtual As Integer = CInt(btnT.Tag)

            ' The twelve cells start one below the new Tag. With Tag 110, M1 shows 109, M2 shows
            ' 110, and so on up to M12 showing 120.
            M1.Text = AnoAtual - 1
            M2.Text = AnoAtual
            M3.Text = AnoAtual + 1
            M4.Text = AnoAtual + 2
            M5.Text = AnoAtual + 3
            M6.Text = AnoAtual + 4
            M7.Text = AnoAtual + 5
            M8.Text = AnoAtual + 6
            M9.Text = AnoAtual + 7
            M10.Text = AnoAtual + 8
            M11.Text = AnoAtual + 9
            M12.Text = AnoAtual + 10

        Else
            ' Tag is advanced first here, so the label uses the new value. With Tag 100, Tag
            ' becomes 200 and the text "200 - 299".
            btnT.Tag += 100
            btnT.Text = btnT.Tag & " - " & btnT.Tag + 99

            ' AnoAtual is an Object, so the arithmetic below is late-bound. Because "&" binds more
            ' loosely than "+" and "-", each sum is computed before it is joined into the text.
            Dim AnoAtual As Object = btnT.Tag

            btnT.Text = AnoAtual & " - " & AnoAtual + 99

            ' Each cell spans ten values, and the first starts ten below Tag. With Tag 200, M1
            ' shows "190 - 199", M2 "200 - 209", and so on up to M12 "300 - 309".
            M1.Text = AnoAtual - 10 & " - " & AnoAtual - 1
            M2.Text = AnoAtual & " - " & AnoAtual + 9
            M3.Text = AnoAtual + 10 & " - " & AnoAtual + 19
            M4.Text = AnoAtual + 20 & " - " & AnoAtual + 29
            M5.Text = AnoAtual + 30 & " - " & AnoAtual + 39
            M6.Text = AnoAtual + 40 & " - " & AnoAtual + 49
            M7.Text = AnoAtual + 50 & " - " & AnoAtual + 59
            M8.Text = AnoAtual + 60 & " - " & AnoAtual + 69
            M9.Text = AnoAtual + 70 & " - " & AnoAtual + 79
            M10.Text = AnoAtual + 80 & " - " & AnoAtual + 89
            M11.Text = AnoAtual + 90 & " - " & AnoAtual + 99
            M12.Text = AnoAtual + 100 & " - " & AnoAtual + 109
        End If
    End Sub

    ''' <summary>
    ''' This handler mirrors DNextMonth_Click with an offset of -1. It serves DPrevMonth,
    ''' GlassButton2 and GlassButton3.
    ''' </summary>
    Private Sub DPrevMonth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DPrevMonth.Click, GlassButton2.Click, GlassButton3.Click
        _monthDif = -1

        If Me.CalendarViewMode = ViewMode.Month Then
            If Me.CalenderType = CalendarStyle.Gregorian Then

                Dim Data As String = DateCalc(_currentYearGr, _currentMonthGr, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)

                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            ElseIf Me.CalenderType = CalendarStyle.Hijri Then
                Dim Data As String = DateCalc(_currentYearHj, _currentMonthHj, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)
                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            ElseIf Me.CalenderType = CalendarStyle.Jalali Then
                Dim Data As String = DateCalc(_currentYearJa, _currentMonthJa, _monthDif)
                Dim ArrayData As String() = Data.Split("/"c)
                CurMonth(CInt(ArrayData(0)), CInt(ArrayData(1)))
            End If
        ElseIf Me.CalendarViewMode = ViewMode.Year Then
            ' The text is converted to a number, decreased by 1 and written back. The same
            ' conversion rule applies as in the forward handler.
            btnT.Text -= 1

        ElseIf Me.CalendarViewMode = ViewMode.Decade Then

            ' With Tag 110, the text becomes "100 - 109", Tag becomes 100, and M1 through M12 then
            ' show 99 to 110.
            btnT.Text = btnT.Tag - 10 & " - " & btnT.Tag - 1
            btnT.Tag -= 10

            Dim AnoAtual As Integer = CInt(btnT.Tag)

            M1.Text = AnoAtual - 1
            M2.Text = AnoAtual
            M3.Text = AnoAtual + 1
            M4.Text = AnoAtual + 2
            M5.Text = AnoAtual + 3
            M6.Text = AnoAtual + 4
            M7.Text = AnoAtual + 5
            M8.Text = AnoAtual + 6
            M9.Text = AnoAtual + 7
            M10.Text = AnoAtual + 8
            M11.Text = AnoAtual + 9
            M12.Text = AnoAtual + 10

        Else
            ' With Tag 200, Tag becomes 100 and the text "100 - 199". M1 shows "90 - 99" and M12
            ' shows "200 - 209".
            btnT.Tag -= 100
            btnT.Text = btnT.Tag & " - " & btnT.Tag + 99

            Dim AnoAtual As Object = btnT.Tag

            btnT.Text = AnoAtual & " - " & AnoAtual + 99

            M1.Text = AnoAtual - 10 & " - " & AnoAtual - 1
            M2.Text = AnoAtual & " - " & AnoAtual + 9
            M3.Text = AnoAtual + 10 & " - " & AnoAtual + 19
            M4.Text = AnoAtual + 20 & " - " & AnoAtual + 29
            M5.Text = AnoAtual + 30 & " - " & AnoAtual + 39
            M6.Text = AnoAtual + 40 & " - " & AnoAtual + 49
            M7.Text = AnoAtual + 50 & " - " & AnoAtual + 59
            M8.Text = AnoAtual + 60 & " - " & AnoAtual + 69
            M9.Text = AnoAtual + 70 & " - " & AnoAtual + 79
            M10.Text = AnoAtual + 80 & " - " & AnoAtual + 89
            M11.Text = AnoAtual + 90 & " - " & AnoAtual + 99
            M12.Text = AnoAtual + 100 & " - " & AnoAtual + 109
        End If
    End Sub

#End Region ' Buttons End

End Class ' >>>>> THAT'S ALL >>>>>
