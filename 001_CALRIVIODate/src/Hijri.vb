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

        ''' <summary>
        ''' Makes the culture format and parse in the given calendar. Mono's setter refuses the
        ''' calendars its data doesn't list for a culture (Persian for fa-IR, Hijri for ar-SA), so
        ''' there the field behind the setter takes it, and the names Mono lacks are filled in:
        ''' fa-IR has only Gregorian month names, ar-SA empty weekday names (ar-EG has the same ones).
        ''' </summary>
        Friend Sub UseCalendar(ByVal culture As CultureInfo, ByVal cal As System.Globalization.Calendar)
            Try
                culture.DateTimeFormat.Calendar = cal
            Catch ex As ArgumentOutOfRangeException
                GetType(DateTimeFormatInfo).GetField("calendar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(culture.DateTimeFormat, cal)
                If TypeOf cal Is PersianCalendar Then
                    culture.DateTimeFormat.MonthNames = [Enum].GetNames(GetType(SunCalendar.MonthName)).Concat({""}).ToArray()
                    culture.DateTimeFormat.MonthGenitiveNames = culture.DateTimeFormat.MonthNames
                End If
                If culture.DateTimeFormat.DayNames(0) = "" Then culture.DateTimeFormat.DayNames = New CultureInfo("ar-EG").DateTimeFormat.DayNames
            End Try
        End Sub

        ''' <summary>Today written out in Arabic: weekday, day, Hijri month name, year.</summary>
        Public Function HDateNowLong(ByVal correction As Integer) As String
            Dim d As Date = Date.Now.AddDays(correction)
            ' ar-SA names the Hijri months; its weekday names are empty under Mono, ar-EG has the same ones.
            Return New CultureInfo("ar-EG").DateTimeFormat.GetDayName(d.DayOfWeek) & " " & Format(_hjCal.GetDayOfMonth(d), "00") & " " &
                New CultureInfo("ar-SA").DateTimeFormat.MonthNames(_hjCal.GetMonth(d) - 1) & " " & _hjCal.GetYear(d)
        End Function
    End Module
End Namespace
