''' <summary>
''' Rearranges a calendar's month header, previous/next buttons and day grid inside the tlpMonthView
''' table layout according to one of three view modes. Setting CalendarViewMode stores the value and
''' immediately reapplies the layout, so the arrangement follows the property without a separate
''' call.
''' </summary>
Public Class CalendarView

    Enum ViewMode
        StyleOne = 0
        StyleTwo = 1
        StyleThree = 2
    End Enum

    Private _CalendarViewMode As ViewMode = ViewMode.StyleOne
    Public Property CalendarViewMode() As ViewMode
        Get
            Return _CalendarViewMode
        End Get
        Set(ByVal value As ViewMode)
            ' Set the property
            _CalendarViewMode = value

            ' Change the view
            __ChangeView()
        End Set
    End Property

    ''' <summary>
    ''' Each case sets only row spans, columns and column spans; the columns of the previous and
    ''' next buttons are never changed, so they keep their designer positions.
    ''' </summary>
    Private Sub __ChangeView()
        Select Case _CalendarViewMode
            Case ViewMode.StyleOne
                tlpMonthView.SetRowSpan(Me.btnNextMonth, 1)
                tlpMonthView.SetRowSpan(Me.btnPrevMonth, 1)
                ' StyleOne resets the button row spans to 1 and stretches the header and grid
                ' across all three columns from column 0.
                tlpMonthView.SetColumn(Me.btnCurrentMonth, 0)
                tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 3)
                tlpMonthView.SetColumn(Me.tlpMonth, 0)
                tlpMonthView.SetColumnSpan(Me.tlpMonth, 3)

            Case ViewMode.StyleTwo
                tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 1)
                tlpMonthView.SetColumn(Me.btnCurrentMonth, 1)
                ' With the header narrowed to the middle column, the buttons extend two rows down
                ' beside it while the grid keeps its full width.
                tlpMonthView.SetRowSpan(Me.btnNextMonth, 2)
                tlpMonthView.SetRowSpan(Me.btnPrevMonth, 2)
                tlpMonthView.SetColumn(Me.tlpMonth, 0)
                tlpMonthView.SetColumnSpan(Me.tlpMonth, 3)

            Case ViewMode.StyleThree
                tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 1)
                tlpMonthView.SetColumn(Me.btnCurrentMonth, 1)

                ' StyleThree also narrows the grid to the middle column, so three-row buttons
                ' flank both header and grid.
                tlpMonthView.SetColumnSpan(Me.tlpMonth, 1)
                tlpMonthView.SetColumn(Me.tlpMonth, 1)

                tlpMonthView.SetRowSpan(Me.btnNextMonth, 3)
                tlpMonthView.SetRowSpan(Me.btnPrevMonth, 3)


        End Select
    End Sub

End Class
