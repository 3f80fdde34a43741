' Parses date strings written in Gregorian, Hijri or Jalali (Persian) terms, tests which calendar
' they fit, reformats them and converts between the three. Each parse goes through
' DateTime.ParseExact with the shared allFormats list and the DateTimeFormat of one of three
' cultures, so the culture chosen decides which calendar the digits are read in. The result is an
' internal DateTime, which is then written out with another culture or through the
' PersianCalendar. HijriDiff shifts Hijri results by up to two days either way, while Shamsi2Day
' and IsKabiseh count Jalali days from year 1331 by hand.
Imports System.Globalization

Public Class Calendar

    Enum CalendarType As Integer
        Gregorian
        Hijri
        Jalali
    End Enum

#Region "Declarations"

    ''' <summary>
    ''' Bounds on the year of a parsed DateTime, used by the Is tests; DateTime.Year is Gregorian
    ''' even when the text was read in Hijri or Persian terms.
    ''' </summary>
    Const startGreg As Integer = 1700
    Const endGreg As Integer = 2300

    ''' <summary>
    ''' Tried by ParseExact in turn: year-first and day-first, padded or unpadded, with three
    ''' separators. Here '/' matches the culture's date separator, while '-' and space are literal,
    ''' so 05/04/1400 is read as day 5, month 4.
    ''' </summary>
    Private allFormats As String() = New String() {"yyyy/MM/dd", "yyyy/M/d", "dd/MM/yyyy", "d/M/yyyy", "dd/M/yyyy", "d/MM/yyyy", _
                                                  "yyyy-MM-dd", "yyyy-M-d", "dd-MM-yyyy", "d-M-yyyy", "dd-M-yyyy", "d-MM-yyyy", _
                                                  "yyyy MM dd", "yyyy M d", "dd MM yyyy", "d M yyyy", "dd M yyyy", "d MM yyyy"}

    ''' <summary>
    ''' Re-created in the constructor; the culture whose DateTimeFormat is passed picks the calendar
    ''' used for both parsing and output.
    ''' </summary>
    Dim arCul As New System.Globalization.CultureInfo("ar-SA")
    Dim enCul As New System.Globalization.CultureInfo("en-US")
    Dim faCul As New System.Globalization.CultureInfo("fa-IR")

    Dim arCal As New HijriCalendar()
    Dim enCal As New GregorianCalendar(GregorianCalendarTypes.USEnglish)
    Dim faCal As New PersianCalendar()

    Private _HijriDiff As Integer = 0
    Public Property HijriDiff() As Integer
        Get
            Return _HijriDiff
        End Get
        Set(ByVal value As Integer)
            ' Only -2 through 2 are kept; any other value resets the offset to 0 rather than
            ' keeping the old one, so setting 5 gives 0.
            If value > -3 And value < 3 Then
                _HijriDiff = value
            Else
                _HijriDiff = 0
            End If
        End Set
    End Property
#End Region

#Region "Constructors"

    Sub New()
        arCul = New System.Globalization.CultureInfo("ar-SA")
        enCul = New System.Globalization.CultureInfo("en-US")
        faCul = New System.Globalization.CultureInfo("fa-IR")

        arCal = New HijriCalendar()
        enCal = New GregorianCalendar(GregorianCalendarTypes.USEnglish)
        faCal = New PersianCalendar()
        ' Only the Persian and Hijri pairs are handed to Hijri.Dates.UseCalendar; en-US keeps its
        ' own calendar. This runs once per instance, before any method parses with these cultures.
        Hijri.Dates.UseCalendar(faCul, faCal)
        Hijri.Dates.UseCalendar(arCul, arCal)
    End Sub

#End Region

#Region "Methods"

    ' ##### Is Date of specific type
#Region "Shamsi Functions"
    
    Public Function IsHijri(ByVal mDate As String) As Boolean

        ' Length is read before the Try, so Nothing throws here instead of returning False; an
        ' empty string returns False.
        If mDate.Length <= 0 Then Return False

        Try
            ' A string matching none of allFormats, or a day or month out of range for the
            ' culture's calendar, throws and lands in the Catch as False.
            Dim dt As DateTime = DateTime.ParseExact(mDate, allFormats, arCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' The check is on the Gregorian year, so for Hijri or Jalali text it bounds the
            ' converted date, not the typed year.
            If dt.Year >= startGreg And dt.Year <= endGreg Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function IsJalali(ByVal mDate As String) As Boolean

        If mDate.Length <= 0 Then Return False

        Try
            Dim dt As DateTime = DateTime.ParseExact(mDate, allFormats, faCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            If dt.Year >= startGreg And dt.Year <= endGreg Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Function IsGregorian(ByVal mDate As String) As Boolean

        If mDate.Length <= 0 Then Return False

        Try
            Dim dt As DateTime = DateTime.ParseExact(mDate, allFormats, enCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            If dt.Year >= startGreg And dt.Year <= endGreg Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

    ' ##### Format Date 
#Region "Format a Date"

    Public Function FormatHijri(ByVal [date] As String, ByVal format As String) As String

        If [date].Length <= 0 Then Return ""

        Try
            ' Parsing and output use the same culture, so the text stays in its own calendar and
            ' only the layout changes; an unparsable date or a bad format string yields an empty
            ' string.
            Return DateTime.ParseExact([date], allFormats, arCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, arCul.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function FormatGregorian(ByVal [date] As String, ByVal format As String) As String

        If [date].Length <= 0 Then Return ""

        Try
            Return DateTime.ParseExact([date], allFormats, enCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, enCul.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function FormatJalali(ByVal [date] As String, ByVal format As String) As String

        If [date].Length <= 0 Then Return ""

        Try
            Return DateTime.ParseExact([date], allFormats, faCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces).ToString(format, faCul.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function
#End Region

    ' ##### Convert Normal Date
#Region "Convert Normal Date"
    Public Function GregorianToHijri(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dt As DateTime = DateTime.ParseExact([Date], allFormats, enCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' Shifts forward by HijriDiff before writing in Hijri; HijriToGregorian subtracts the
            ' same amount so a round trip returns the input. With HijriDiff = 1 the Hijri date
            ' printed is that of the next Gregorian day.
            dt = dt.AddDays(_HijriDiff)
            Return dt.ToString("yyyy/MM/dd", arCul.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function GregorianToJalali(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dt As DateTime = DateTime.ParseExact([Date], allFormats, enCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' Built from PersianCalendar parts rather than faCul, zero-padding month and day:
            ' Format(7, "00") gives 07, while the year is unpadded. This yyyy/MM/dd shape is what
            ' Shamsi2Day reads by position.
            Return CStr(faCal.GetYear(dt)) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function HijriToGregorian(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dt As DateTime = DateTime.ParseExact([Date], allFormats, arCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            dt = dt.AddDays(_HijriDiff * (-1))
            Return dt.ToString("yyyy/MM/dd", enCul.DateTimeFormat)
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function HijriToJalali(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dt As DateTime = DateTime.ParseExact([Date], allFormats, arCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            ' Undoes the Hijri offset before taking Persian parts, matching HijriToGregorian.
            dt = dt.AddDays(_HijriDiff * (-1))

            Return CStr(faCal.GetYear(dt)) & "/" & Format(faCal.GetMonth(dt), "00") & "/" & Format(faCal.GetDayOfMonth(dt), "00")
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function JalaliToGregorian(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dgr As DateTime = DateTime.ParseExact([Date], allFormats, faCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)

            ' No HijriDiff here: the offset is applied only when a Hijri side is involved.
            Return dgr.ToString("yyyy/MM/dd", enCul.DateTimeFormat)

        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Function JalaliToHijri(ByVal [Date] As String) As String

        If [Date].Length <= 0 Then Return ""

        Try
            Dim dgr As DateTime = DateTime.ParseExact([Date], allFormats, faCul.DateTimeFormat, DateTimeStyles.AllowWhiteSpaces)
            Dim ddiff As DateTime = dgr

            'Adjust Hijri
            If _HijriDiff <> 0 Then
                ' Same forward shift as GregorianToHijri; with zero the date is unchanged.
                ddiff = ddiff.AddDays(_HijriDiff)
            End If

            Return ddiff.ToString("yyyy/MM/dd", arCul.DateTimeFormat)

        Catch ex As Exception
            Return ""
        End Try

    End Function
#End Region

    ' Convert Shamsi to Normal Day
    Public Function Shamsi2Day(ByVal shdate As String) As Long

        ' Reads fixed positions: characters 1-4 year, 6-7 month, 9-10 day, so input must be
        ' zero-padded with one-character separators. There is no Try, so short or non-numeric text
        ' throws.
        Dim year As Double = Mid$(shdate, 1, 4)
        ' Becomes the count of completed months, 0 to 11.
        Dim month As Double = CDbl(Mid$(shdate, 6, 2)) - 1
        Dim day As Double = CDbl(Mid$(shdate, 9, 2))
        Dim month1 As Double
        Dim month2 As Double
        Dim day1 As Double
        Dim res As Double

        ' Predeclaration
        month1 = 0
        month2 = 0
        day1 = 0


        ' Year to Month
        year -= 1331
        ' Day 1 is 1331/01/01: whole years since 1331 at 365 days each, before leap days are
        ' added.
        year *= 365
        ' One day more for each leap year from 1331 up to the year before. For 1339: 8 years,
        ' 2920 days, plus 2 (1333 and 1337), giving 2922.
        For i As Integer = 1331 To CInt(Mid(shdate, 1, 4)) - 1
            ' IsKabiseh reads only the first four characters, so a bare year string works.
            If IsKabiseh(CStr(i)) Then year += 1
        Next

        ' Month
        If (month <= 6) Then
            ' The first six months have 31 days each; six completed months give 186.
            month1 = month * 31 ' 31 days in start months
        End If

        If Val(month) >= 7 And Val(month) <= 11 Then '30 days in end months
            ' Months seven to eleven have 30 days after the 186 of the first half. For 1339/08/10:
            ' month is 7, so 186 + 30 + 10 + 2922 = 3148.
            month1 = 186 ' from start month
            month2 = (month - 6) * 30
        End If

        ' Check for last month
        If month = 12 Then
            month1 = 186
            month2 = (month - 6) * 30
            day1 = 29
        End If

        ' The Double is converted to Long on return; subtracting two results gives the days
        ' between two Jalali dates of year 1331 or later.
        res = (day + year + month1 + month2 + day1)

        Return res

    End Function

    Public Function IsKabiseh(ByVal shdate As String) As Boolean
        Dim res As Boolean
        Dim year As String
        ' Taking the first four characters lets a full date string be passed as well as a year:
        ' 1399/05/01 is tested as 1399.
        year = Mid(shdate, 1, 4)
        Dim thisYear As Long
        thisYear = Val(year)

        ' The 33-year rule of SunCalendar.IsKabiseh: 1399 and 1403 are leap, 1404 is not. A
        ' non-numeric year (Val gives 0) returns False.
        res = SunCalendar.IsKabiseh(CInt(thisYear))
        Return res

    End Function

#End Region

End Class
