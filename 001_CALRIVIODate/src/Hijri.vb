Imports System.Globalization

Namespace Hijri
    ''' <summary>
    ''' Today in the Hijri calendar the month grids use (HijriCalendar), moved by the given
    ''' correction in days.
    ''' </summary>
    Public Module Dates
        Private ReadOnly _hjCal As New HijriCalendar

        ''' <summary>Today as yyyy/MM/dd, the layout of the grid cells' Tags.</summary>
        Public Function HDateNow(ByVal correction As Integer) As String
            Dim d As Date = Date.Now.AddDays(correction)
            Return _hjCal.GetYear(d) & "/" & Format(_hjCal.GetMonth(d), "00") & "/" & Format(_hjCal.GetDayOfMonth(d), "00")
        End Function

        ''' <summary>The Arabic weekday name followed by HDateNow.</summary>
        Public Function HDateNowLong(ByVal correction As Integer) As String
            Dim d As Date = Date.Now.AddDays(correction)
            Return New CultureInfo("ar-SA").DateTimeFormat.GetDayName(d.DayOfWeek) & " " & HDateNow(correction)
        End Function
    End Module
End Namespace
