Imports System.Reflection
Imports CALRIVIO.Date
Imports Xunit

Public Class DatePickerTests
    ' The DatePicker's button opens the month popup; clicking a day there closes it and puts
    ' that day (yyyy/MM/dd) into the box.
    <Fact>
    Public Sub DatePickerPicksADayThroughItsPopup()
        Using f As New Form
            Dim dp As New DatePicker
            f.Controls.Add(dp)
            f.Show()
            dp.Btn.PerformClick()
            Dim picker = CType(GetType(DatePicker).GetField("_picker", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(dp), Picker)
            Assert.IsType(Of PopupControl.Popup)(picker.Parent)
            Assert.True(picker.Parent.Visible)
            Dim day = CType(picker.Controls.Find("DM10", True)(0), GlassButton)
            day.PerformClick()
            Assert.False(picker.Parent.Visible)
            Assert.Matches("^\d{4}/\d{2}/\d{2}$", dp.Text)
            Assert.Equal(CStr(day.Tag), dp.Text)
        End Using
    End Sub

    ' Each of the four month controls, put on a form, shows the current month with today's
    ' cell marked apart from the other days.
    <Fact>
    Public Sub MonthControlsShowTheCurrentMonthWithTodayMarked()
        Dim today As String = Date.Today.ToString("yyyy/MM/dd", Globalization.CultureInfo.InvariantCulture)
        Dim frmPicker As Type = GetType(Picker).Assembly.GetType("CALRIVIO.Date.frmPicker")
        For Each c As Control In {New Picker, New MonthViewCalLittle, New MonthViewCAL, CType(Activator.CreateInstance(frmPicker, True), Control)}
            Using f As Form = If(TryCast(c, Form), New Form)
                If f IsNot c Then f.Controls.Add(c)
                f.Show()
                Application.DoEvents()
                Assert.Equal(today, CStr(Btn(c, "DToday").Tag))
                Dim marked = Cells(c).Single(Function(b) CStr(b.Tag) = today)
                Assert.Equal(Date.Today.ToString("dd"), marked.Text)
                Assert.NotEqual(Cells(c).First(Function(b) b IsNot marked AndAlso b.Text <> "").ShowBase, marked.ShowBase)
            End Using
        Next
    End Sub
End Class
