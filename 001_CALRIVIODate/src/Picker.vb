' Designer-generated half of a date-picker user control. It declares the child controls as
' WithEvents fields: panels, table layouts, navigation glass buttons and twelve buttons named M1
' to M12. It also releases the component container on disposal. The fields below hold colours, the
' week start day, the view mode and the selected date, and the DayClick event is exposed to the
' host.
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Picker
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        ' The container is only touched when disposing is True, meaning Dispose was called
        ' explicitly rather than from finalization.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to whichever control is currently assigned to the
    ''' field, and they move to a new control on reassignment.
    ''' </summary>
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

#Region "Variables"
#End Region

    Private _ThisMonthDayColor As System.Drawing.Color
    Private _LastMonthDaysColor As System.Drawing.Color
    Private _NextMonthDaysColor As System.Drawing.Color
    ''' <summary>
    ''' Only the week start has an explicit default, Saturday. The colours start as Color.Empty, the
    ''' view mode as its zero value, and _SelectedDate as Nothing.
    ''' </summary>
    Private _WeekStartDay As Picker.WeekDayGregorian = WeekDayGregorian.Saturday
    Private _CalendarViewMode As Picker.ViewMode
    Private _SelectedDate As String

    ''' <summary>
    ''' RaiseEvent on DayClick does nothing when no handler is attached, so raising it needs no null
    ''' check.
    ''' </summary>
    Public Event DayClick As DayClickEventHandler
End Class
