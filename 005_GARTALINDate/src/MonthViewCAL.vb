Imports GARTALIN.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base class release its resources even when disposing the component
        ' list throws.
        Try
            ' When disposing is False the call comes from the finalizer, so other managed objects
            ' such as the component list must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                ' Only components registered in the designer's container are released here; child
                ' controls such as the layout panels and buttons below are disposed by the base
                ' UserControl as part of its control collection.
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses; assigning
    ''' a different control to one of these fields moves those handlers from the old control to the
    ''' new one.
    ''' </summary>
    Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblViewer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblCalendar As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tblConversions As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' The CButton type comes from GARTALIN.Windows.Forms through the Imports at the top of the
    ''' file; System.Windows.Forms types are named in full here only because the designer wrote them
    ''' so.
    ''' </summary>
    Friend WithEvents DToday As CButton
    Friend WithEvents DMonth As CButton
    Friend WithEvents tblDays As TableLayoutPanel
    Friend WithEvents DPrevMonth As CButton
    Friend WithEvents DNextMonth As CButton
    Friend WithEvents D7 As CButton
    Friend WithEvents D6 As CButton
    Friend WithEvents D5 As CButton
    Friend WithEvents D4 As CButton
    Friend WithEvents D3 As CButton
    Friend WithEvents D2 As CButton
    Friend WithEvents D1 As CButton
    ''' <summary>
    ''' Forty-two day buttons give six rows of seven, the most any month needs: a 31-day month
    ''' starting on the last day of the week spans 31 + 6 = 37 cells, more than five rows hold.
    ''' </summary>
    Friend WithEvents DM1 As CButton
    Friend WithEvents DM2 As CButton
    Friend WithEvents DM3 As CButton
    Friend WithEvents DM4 As CButton
    Friend WithEvents DM5 As CButton
    Friend WithEvents DM6 As CButton
    Friend WithEvents DM7 As CButton
    Friend WithEvents DM8 As CButton
    Friend WithEvents DM9 As CButton
    Friend WithEvents DM10 As CButton
    Friend WithEvents DM11 As CButton
    Friend WithEvents DM12 As CButton
    Friend WithEvents DM13 As CButton
    Friend WithEvents DM14 As CButton
    Friend WithEvents DM15 As CButton
    Friend WithEvents DM16 As CButton
    Friend WithEvents DM17 As CButton
    Friend WithEvents DM18 As CButton
    Friend WithEvents DM19 As CButton
    Friend WithEvents DM20 As CButton
    Friend WithEvents DM21 As CButton
    Friend WithEvents DM22 As CButton
    Friend WithEvents DM23 As CButton
    Friend WithEvents DM24 As CButton
    Friend WithEvents DM25 As CButton
    Friend WithEvents DM26 As CButton
    Friend WithEvents DM27 As CButton
    Friend WithEvents DM28 As CButton
    Friend WithEvents DM29 As CButton
    Friend WithEvents DM30 As CButton
    Friend WithEvents DM31 As CButton
    Friend WithEvents DM32 As CButton
    Friend WithEvents DM33 As CButton
    Friend WithEvents DM34 As CButton
    Friend WithEvents DM35 As CButton
    Friend WithEvents DM36 As CButton
    Friend WithEvents DM37 As CButton
    Friend WithEvents DM38 As CButton
    Friend WithEvents DM39 As CButton
    Friend WithEvents DM40 As CButton
    Friend WithEvents DM41 As CButton
    Friend WithEvents DM42 As CButton
    ''' <summary>
    ''' Three buttons named after the Gregorian, Hijri and Jalali calendars sit beside the buttons
    ''' for events and the selected date, matching the three sets of current month and year fields
    ''' further down.
    ''' </summary>
    Friend WithEvents btnGreg As CButton
    Friend WithEvents btnHijri As CButton
    Friend WithEvents btnJalali As CButton
    Friend WithEvents btnEvents As CButton
    Friend WithEvents btnSelected As CButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents btnToday As CButton
    Friend WithEvents btnT As CButton
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents M12 As CButton
    Friend WithEvents M11 As CButton
    Friend WithEvents M10 As CButton
    Friend WithEvents M9 As CButton
    Friend WithEvents M8 As CButton
    Friend WithEvents M7 As CButton
    Friend WithEvents M6 As CButton
    Friend WithEvents M5 As CButton
    Friend WithEvents M4 As CButton
    Friend WithEvents M3 As CButton
    Friend WithEvents M2 As CButton
    Friend WithEvents M1 As CButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents tblToday As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents DNext As CButton
    Friend WithEvents DPrev As CButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents GlassButton4 As CButton
    Friend WithEvents GlassButton3 As CButton

    ''' <summary>
    ''' These System.Globalization objects are held as fields rather than created per use;
    ''' PersianCalendar converts a DateTime into Persian year, month and day through GetYear,
    ''' GetMonth and GetDayOfMonth.
    ''' </summary>
    Private enCul As System.Globalization.CultureInfo
    Private arCul As System.Globalization.CultureInfo
    Private faCul As System.Globalization.CultureInfo
    Private faCal As System.Globalization.PersianCalendar

    ' Declares
    Private MonthDif As Integer

    ' Current sates
    Private CurrentMonthGr As Integer
    ''' <summary>
    ''' One month and year pair is kept for each calendar; they are separate integers with nothing
    ''' in these fields linking them, and each starts at 0 until assigned.
    ''' </summary>
    Private CurrentMonthHj As Integer
    Private CurrentMonthJa As Integer
    Private CurrentYearGr As Integer
    Private CurrentYearHj As Integer
    Private CurrentYearJa As Integer

    ' Appearance Definitions

    Private _BorderColor As Drawing.Color

    ''' <summary>
    ''' As a Date field it starts at Date.MinValue, midnight on the first day of year 1, until
    ''' something assigns it.
    ''' </summary>
    Private _qDate As Date

    ''' <summary>
    ''' Font fields start as Nothing; any code that draws with them before they are assigned
    ''' receives a null font.
    ''' </summary>
    Private _TitleType As TitleMode
    Private _TitleFont As Drawing.Font
    Private _SubtitleFont As Drawing.Font

    Private _DaysFont As Drawing.Font
    Private _PrevMonthDaysFont As Drawing.Font
    Private _NextMonthDaysFont As Drawing.Font
    Private _MonthNameFont As Drawing.Font
    Private _OptionsButtonFont As Drawing.Font

    ''' <summary>
    ''' Unassigned Color fields hold Color.Empty, whose IsEmpty is True, rather than black or any
    ''' visible color.
    ''' </summary>
    Private _ThisMonthDayColor As Drawing.Color
    Private _LastMonthDaysColor As Drawing.Color
    Private _NextMonthDaysColor As Drawing.Color
    Private _HolidaysColor As Drawing.Color

    ' Functional Definitions
    Private _CalendarType As CalendarStyle
    ''' <summary>
    ''' These Boolean flags start as False until set, so the showing options they hold begin
    ''' switched off at the field level.
    ''' </summary>
    Private _ShowPrevMonth As Boolean
    Private _ShowNextMonth As Boolean
    ''' <summary>
    ''' Each enum field starts at whichever member has the value zero, so the default week start and
    ''' holidays depend on how WeekDayGregorian numbers its members.
    ''' </summary>
    Private _WeekStartDay As WeekDayGregorian
    Private _DayViewType As DayType
    Private _FirstHoliday As WeekDayGregorian
    Private _SecondHoliday As WeekDayGregorian
    Private _ShowConversions As Boolean
    Private _ShowEvents As Boolean
    Private _CalendarViewMode As ViewMode
    ''' <summary>
    ''' An Integer field that starts at 0 until something assigns it.
    ''' </summary>
    Private _HijriCorrection As Integer

    ''' <summary>
    ''' Kept as a String, not a Date, so it starts as Nothing and any date in it has to be parsed
    ''' before date arithmetic.
    ''' </summary>
    Private _SelectedDate As String

    Private _TodayMark As TodaySign

    ''' <summary>
    ''' The three background colors, like the colors above, start as Color.Empty until assigned.
    ''' </summary>
    Private _TodayBackColor As Drawing.Color
    Private _DaysBackColor As Drawing.Color
    Private _DaysTitleBackColor As Drawing.Color
    Private _ComplexFont As Drawing.Font

    ''' <summary>
    ''' Raising this event with RaiseEvent when no handler is attached does nothing and throws no
    ''' error, so the control works alone on a form.
    ''' </summary>
    Public Event DayClick As DayClickEventHandler

End Class
