' Holds the designer-side state of a user control: its Dispose override, the glass buttons and
' layout panels it hosts, and private fields for day colours, display flags, a view mode and a
' selected date. Dispose releases the designer's component container before handing off to the
' base control. The WithEvents fields let handler methods attach to these controls through Handles
' clauses, and the control publishes a DayClick event to its host.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Globalization
Imports CALRIVIO.Common

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose still runs if disposing the container throws.
        Try
            ' The container is only released on an explicit dispose, not during finalization, and
            ' it is checked for Nothing because the field has no initializer.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new instance to one of these fields moves any Handles-clause
    ''' handlers from the old button to the new one.
    ''' </summary>
    Friend WithEvents DM38 As GlassButton
    Friend WithEvents DM39 As GlassButton
    Friend WithEvents DM40 As GlassButton
    Friend WithEvents DM41 As GlassButton
    Friend WithEvents DM42 As GlassButton
    Friend WithEvents btnGreg As GlassButton
    Friend WithEvents btnHijri As GlassButton
    Friend WithEvents btnJalali As GlassButton
    Friend WithEvents btnEvents As GlassButton
    Friend WithEvents btnSelected As GlassButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnToday As GlassButton
    Friend WithEvents btnT As GlassButton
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tblToday As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton1 As GlassButton
    Friend WithEvents GlassButton2 As GlassButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GlassButton4 As GlassButton
    Friend WithEvents GlassButton3 As GlassButton

#Region "Variables"

    ''' <summary>
    ''' These are Color structures, so until they are assigned they hold Color.Empty.
    ''' </summary>
    Private _ThisMonthDayColor As Color
    Private _LastMonthDaysColor As Color
    Private _NextMonthDaysColor As Color

    ''' <summary>
    ''' Both display flags start True, while _SelectedDate starts as Nothing.
    ''' </summary>
    Private _ShowConversions As Boolean = True
    Private _ShowEvents As Boolean = True
    Private _CalendarViewMode As ViewMode
    Private _SelectedDate As String

    ''' <summary>
    ''' Its handlers must match the DayClickEventHandler delegate signature.
    ''' </summary>
    Public Event DayClick As DayClickEventHandler
#End Region

End Class
