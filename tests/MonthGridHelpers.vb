Imports System.Globalization
Imports System.Reflection
Imports CALRIVIO.Date

' What the month controls' tests share: their buttons by name, a click as a user makes it, and
' dates in the three calendars, indexed by CalendarStyle's value (0 Gregorian, 1 Hijri, 2 Jalali).
Friend Module MonthGridHelpers
    Friend ReadOnly Calendars As Globalization.Calendar() = {New GregorianCalendar, New HijriCalendar, New PersianCalendar}

    Friend Function Btn(c As Control, name As String) As GlassButton
        Return CType(c.Controls.Find(name, True)(0), GlassButton)
    End Function

    Friend Function Cells(c As Control) As GlassButton()
        Return Enumerable.Range(1, 42).Select(Function(i) Btn(c, "DM" & i)).ToArray()
    End Function

    ' Raises the button's Click as a user's click does, so the control's own handler runs.
    Friend Sub Click(c As Control, name As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Btn(c, name), {EventArgs.Empty})
    End Sub

    ' A date as a cell's Tag (yyyy/MM/dd in the given calendar), and a Tag as a date.
    Friend Function TagOf(cal As Globalization.Calendar, d As Date) As String
        Return String.Format("{0:0000}/{1:00}/{2:00}", cal.GetYear(d), cal.GetMonth(d), cal.GetDayOfMonth(d))
    End Function

    Friend Function ToDate(tag As Object, cal As Globalization.Calendar) As Date
        Dim p = CStr(tag).Split("/"c)
        Return cal.ToDateTime(CInt(p(0)), CInt(p(1)), CInt(p(2)), 0, 0, 0, 0)
    End Function
End Module
