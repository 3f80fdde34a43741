' Declares the visual parts of a date picker user control: nested TableLayoutPanel containers hold
' CButton cells for seven weekday headers, forty-two day cells, twelve month buttons and
' navigation buttons. Alongside them it keeps CultureInfo and PersianCalendar objects, a month and
' year for each of three calendars, and fields for display settings such as fonts, colours, week
' start, holidays and view mode. The class exposes a DayClick event, and Dispose releases the
' component container before the base control.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Globalization
Imports GARTALIN.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Picker

  Inherits System.Windows.Forms.UserControl

  ''' <summary>
  ''' Container for designer-created components. It may remain Nothing, which is why Dispose checks
  ''' it first.
  ''' </summary>
  Private components As IContainer
  ''' <summary>
  ''' WithEvents lets methods attach to these controls' events through Handles clauses.
  ''' </summary>
  Friend WithEvents tblMain As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents tblViewer As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents tblCalendar As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents tblDays As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents D7 As CButton
  Friend WithEvents D6 As CButton
  Friend WithEvents D5 As CButton
  Friend WithEvents D4 As CButton
  Friend WithEvents D3 As CButton
  Friend WithEvents D2 As CButton
  Friend WithEvents D1 As CButton
  ''' <summary>
  ''' If these cells are laid out as weeks of seven, forty-two cells give six weeks. A 31-day month
  ''' whose first day falls in the seventh column needs 6 + 31 = 37 cells, so six weeks cover it.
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
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents DMonth As CButton
  Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents DToday As CButton
  Friend WithEvents GlassButton1 As CButton
  Friend WithEvents GlassButton2 As CButton
  Friend WithEvents DPrevMonth As CButton
  Friend WithEvents DNextMonth As CButton
  Friend WithEvents tblMonth As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents GlassButton4 As CButton
  Friend WithEvents GlassButton3 As CButton
  Friend WithEvents btnT As CButton
  Friend WithEvents btnToday As CButton
  Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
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

  ''' <summary>
  ''' No culture or calendar object is created in these declarations, so each field stays Nothing
  ''' until it is assigned.
  ''' </summary>
  Dim enCul As CultureInfo
  Dim arCul As CultureInfo
  Dim faCul As CultureInfo
  Dim faCal As PersianCalendar
  Dim MonthDif As Integer
  ''' <summary>
  ''' Month and year are held in separate pairs with the suffixes Gr, Hj and Ja. A month number in
  ''' one calendar does not line up with the same month number in another.
  ''' </summary>
  Dim CurrentMonthGr As Integer
  Dim CurrentMonthHj As Integer
  Dim CurrentMonthJa As Integer
  Dim CurrentYearGr As Integer
  Dim CurrentYearHj As Integer
  Dim CurrentYearJa As Integer

#Region " Properties Variables "

  ''' <summary>
  ''' _GregDate holds a DateTime, while _SelectedDate holds a String, so the date is kept in two
  ''' different forms.
  ''' </summary>
  Dim _GregDate As DateTime
  Dim _TextAlignment As Drawing.ContentAlignment
  Dim _TitleType As TitleMode
  Dim _TitleFont As Font
  Dim _SubtitleFont As Font
  Dim _DaysFont As Font
  Dim _PrevMonthDaysFont As Font
  Dim _NextMonthDaysFont As Font
  Dim _MonthNameFont As Font
  Dim _OptionsButtonFont As Font
  Dim _ThisMonthDayColor As Color
  Dim _LastMonthDaysColor As Color
  Dim _NextMonthDaysColor As Color
  Dim _HolidaysColor As Color
  Dim _CalendarType As CalendarStyle
  Dim _ShowPrevMonth As Boolean
  Dim _ShowNextMonth As Boolean
  Dim _WeekStartDay As WeekDayGregorian
  Dim _DayViewType As DayType
  Dim _FirstHoliday As WeekDayGregorian
  Dim _SecondHoliday As WeekDayGregorian
  Dim _CalendarViewMode As ViewMode
  Dim _HijriCorrection As Integer
  Dim _SelectedDate As String

#End Region

#Region " Events "

  Public Event DayClick As DayClickEventHandler

#End Region

  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      ' AndAlso short-circuits, so components.Dispose never runs on Nothing. It runs only when
      ' disposing is True, because managed objects must not be touched from a finalizer.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      ' Finally makes the base UserControl dispose even if disposing the components throws.
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
