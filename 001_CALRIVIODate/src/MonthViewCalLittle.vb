' Partial definition of a Windows Forms user control. It declares GlassButton and TableLayoutPanel
' fields with WithEvents so that Handles clauses can bind to their events, and a DayClick event
' that the DefaultEvent attribute makes the designer's default. It also holds private state for a
' day colour, the week start day, the view mode and the selected date. Dispose releases the
' component container before the base control is disposed.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated(), _
System.ComponentModel.DefaultEvent("DayClick"), _
System.ComponentModel.Description("A Little calendar view in all modes (Gregorian, Hijri or Jalali). With lots of Option to Show and customize the calendar view")> _
Partial Public Class MonthViewCalLittle
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Container for designer-created components. It may stay Nothing, which is why Dispose checks
    ''' it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DM42 As GlassButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DMonth As GlassButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DToday As GlassButton
    Friend WithEvents GlassButton1 As GlassButton
    Friend WithEvents GlassButton2 As GlassButton
    Friend WithEvents DPrevMonth As GlassButton
    Friend WithEvents DNextMonth As GlassButton
    Friend WithEvents tblMonth As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton4 As GlassButton
    Friend WithEvents GlassButton3 As GlassButton
    Friend WithEvents btnT As GlassButton
    Friend WithEvents btnToday As GlassButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents M12 As GlassButton
    Friend WithEvents M11 As GlassButton
    Friend WithEvents M10 As GlassButton
    Friend WithEvents M9 As GlassButton
    Friend WithEvents M8 As GlassButton
    Friend WithEvents M7 As GlassButton
    Friend WithEvents M6 As GlassButton
    Friend WithEvents M5 As GlassButton
    Friend WithEvents M4 As GlassButton
    Friend WithEvents M3 As GlassButton
    Friend WithEvents M2 As GlassButton
    Friend WithEvents M1 As GlassButton

    'Define Cultures

    Public Event DayClick As DayClickEventHandler

#Region "Fields"
    Private _thisMonthDayColor As Color
    ''' <summary>
    ''' New instances start the week on Saturday until this value is changed.
    ''' </summary>
    Private _weekStartDay As WeekDayGregorian = WeekDayGregorian.Saturday
    Private _calendarViewMode As ViewMode
    ''' <summary>
    ''' The selected date is stored as a String, not a Date, so any code that reads it must parse
    ''' it.
    ''' </summary>
    Private _selectedDate As String
#End Region

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
