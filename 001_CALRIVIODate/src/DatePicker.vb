' A text box with a docked button that opens a calendar popup and writes the chosen date back into
' its text. The settings properties only store values in fields. Each button click builds a new
' Picker from those fields and wraps it in a new popup. If the current text is ten characters
' long, it seeds the picker from it, then shows the popup. When the popup closes, the picker's
' selected date is copied into Text.
Imports System.ComponentModel
Imports CALRIVIO.Windows.Forms.Controls
Public Class DatePicker : Inherits CALRIVIO.Windows.Forms.Controls.TextBox
#Region "Variable"
    Private _picker As New Picker
    ''' <summary>
    ''' These first picker and popup instances are replaced on every button click.
    ''' </summary>
    Private WithEvents _popup As New PopupControl.Popup(_picker)
    Public WithEvents Btn As New GlassButton With {
           .Name = "btnPopUp",
           .ImageSize = New Size(12, 12),
           .Image = My.Resources.M_Run,
           .Text = String.Empty,
           .BaseColor = Color.Transparent,
           .BaseStrokeColor = Color.LightGray,
           .Dock = DockStyle.Right,
           .Radius = 3
       }
    Private _firstHoliday As WeekDayGregorian = WeekDayGregorian.Saturday
    Private _weekStartDay As WeekDayGregorian = WeekDayGregorian.Monday
    ''' <summary>
    ''' The field holds Picker.CalendarStyle while CalendarMode exposes this class's CalendarStyle,
    ''' and CType converts between them by underlying value, here Gregorian 0, Hijri 1, Jalali 2.
    ''' </summary>
    Private _calendarMode As Picker.CalendarStyle = Picker.CalendarStyle.Gregorian
    Private _secondHoliday As WeekDayGregorian = WeekDayGregorian.Sunday
    Private _hijriCorrection As Integer = 0
    ''' <summary>
    ''' Saturday is 1 through Friday 7, with None as 8; these values are assigned to the picker
    ''' unchanged.
    ''' </summary>
    Public Enum WeekDayGregorian As Integer
        Saturday = 1
        Sunday = 2
        Monday = 3
        Tuesday = 4
        Wednesday = 5
        Thursday = 6
        Friday = 7
        None = 8
    End Enum
    Public Enum CalendarStyle
        Gregorian
        Hijri
        Jalali
    End Enum
    <Category("A-Settings")>
    Public Property FirstHoliday As WeekDayGregorian
        Get
            Return _firstHoliday
        End Get
        Set(value As WeekDayGregorian)
            _firstHoliday = value
        End Set
    End Property
    <Category("A-Settings")>
    Public Property WeekStartDay As WeekDayGregorian
        Get
            Return _weekStartDay
        End Get
        Set(value As WeekDayGregorian)
            _weekStartDay = value
        End Set
    End Property
    <Category("A-Settings")>
    Public Property CalendarMode As CalendarStyle
        Get
            Return CType(_calendarMode, CalendarStyle)
        End Get
        Set(value As CalendarStyle)
            _calendarMode = CType(value, Picker.CalendarStyle)
        End Set
    End Property
    <Category("A-Settings")>
    Public Property SecondHoliday As WeekDayGregorian
        Get
            Return _secondHoliday
        End Get
        Set(value As WeekDayGregorian)
            _secondHoliday = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes the Hijri correction that ShowCal passes to the picker.
    ''' </summary>
    Public Property TempProperty As Integer
        Get
            Return _hijriCorrection
        End Get
        Set(value As Integer)
            _hijriCorrection = value
        End Set
    End Property
#End Region
#Region "Methods, Functions And Subs"
    Private Sub ShowCal() Handles Btn.Click
        _picker = New Picker With {
            .WeekStartDay = _weekStartDay,
            .FirstHoliday = _firstHoliday,
            .SecondHoliday = _secondHoliday,
            .TitleType = Picker.TitleMode.Brief,
            .CalenderType = CalendarMode,
            .HijriCorrection = _hijriCorrection
        }
        ' _popup is WithEvents, so assigning the new popup moves the Closed handler to it, and
        ' GetText reads the picker that was actually shown.
        _popup = New PopupControl.Popup(_picker)

        _picker.LastMonthDayColor = Color.Gray
        _picker.NextMonthDaysColor = Color.Gray

        ' Only text that is exactly ten characters after trimming seeds the picker; otherwise
        ' SelectedDate is not assigned.
        If Text.Trim.Length = 10 Then _picker.SelectedDate = Text
        _popup.AutoSize = False
        ' A fixed size is used because AutoSize is turned off just before.
        _popup.Size = New Size(212, 230)
        _popup.Show(Me)
    End Sub
    Private Sub OnBtn() Handles Btn.MouseEnter, Btn.MouseHover
        Btn.Cursor = Cursors.Arrow
    End Sub
    Private Sub LeaveBtn() Handles Btn.MouseLeave
        Btn.Cursor = Cursors.IBeam
    End Sub
    ''' <summary>
    ''' The button moves to the left edge when RightToLeft is Yes and to the right edge otherwise.
    ''' </summary>
    Private Sub DockBtn() Handles MyBase.RightToLeftChanged
        If RightToLeft = System.Windows.Forms.RightToLeft.Yes Then
            Btn.Dock = DockStyle.Left
            Exit Sub
        End If
        Btn.Dock = DockStyle.Right
    End Sub
    ''' <summary>
    ''' Runs on every close, so a Nothing SelectedDate must leave Text unchanged.
    ''' </summary>
    Private Sub GetText() Handles _popup.Closed
        If _picker.SelectedDate IsNot Nothing Then Text = _picker.SelectedDate.ToString
    End Sub
#End Region
#Region "Constructor"
    Sub New()
        MyBase.New()
        Controls.Add(Btn)
        ' Makes the button square by setting its width to its current height.
        Btn.Size = New Size(Btn.Height, Btn.Height)
    End Sub
#End Region
End Class
