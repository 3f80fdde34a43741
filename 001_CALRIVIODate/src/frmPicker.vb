' Declares the designer half of a picker form: table layout panels and glass buttons for
' navigation, today and twelve M buttons, plus private state for day colors, the week start day, a
' view mode and the selected date. A DayClick event lets callers receive clicks. Dispose releases
' the component container and then the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmPicker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws.
        Try
            ' The container is disposed only on explicit disposal (disposing True), and only when
            ' it was created, since components can be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DMonth As CALRIVIO.Date.GlassButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DToday As CALRIVIO.Date.GlassButton
    Friend WithEvents GlassButton1 As CALRIVIO.Date.GlassButton
    Friend WithEvents GlassButton2 As CALRIVIO.Date.GlassButton
    Friend WithEvents DPrevMonth As CALRIVIO.Date.GlassButton
    Friend WithEvents DNextMonth As CALRIVIO.Date.GlassButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton4 As CALRIVIO.Date.GlassButton
    Friend WithEvents GlassButton3 As CALRIVIO.Date.GlassButton
    Friend WithEvents btnT As CALRIVIO.Date.GlassButton
    Friend WithEvents btnToday As CALRIVIO.Date.GlassButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents M12 As CALRIVIO.Date.GlassButton
    Friend WithEvents M11 As CALRIVIO.Date.GlassButton
    Friend WithEvents M10 As CALRIVIO.Date.GlassButton
    Friend WithEvents M9 As CALRIVIO.Date.GlassButton
    Friend WithEvents M8 As CALRIVIO.Date.GlassButton
    Friend WithEvents M7 As CALRIVIO.Date.GlassButton
    Friend WithEvents M6 As CALRIVIO.Date.GlassButton
    Friend WithEvents M5 As CALRIVIO.Date.GlassButton
    Friend WithEvents M4 As CALRIVIO.Date.GlassButton
    Friend WithEvents M3 As CALRIVIO.Date.GlassButton
    Friend WithEvents M2 As CALRIVIO.Date.GlassButton
    Friend WithEvents M1 As CALRIVIO.Date.GlassButton

    Private _ThisMonthDayColor As Color
    Private _LastMonthDaysColor As Color
    Private _NextMonthDaysColor As Color
    ''' <summary>
    ''' The week start day defaults to Saturday unless something assigns a different value.
    ''' </summary>
    Private _WeekStartDay As WeekDayGregorian = WeekDayGregorian.Saturday
    Private _CalendarViewMode As ViewMode
    ''' <summary>
    ''' The selected date is kept as a String rather than a Date value, so any code reading it must
    ''' parse it.
    ''' </summary>
    Private _SelectedDate As String

    Public Event DayClick As DayClickEventHandler
End Class
