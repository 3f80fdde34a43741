<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CalendarView
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DesignerRectTracker7 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems1 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker8 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker5 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems2 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker6 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker3 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems3 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker4 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker1 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalendarView))
        Dim cBlendItems4 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker2 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker9 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems5 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker10 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker11 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems6 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker12 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker13 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems7 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker14 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker15 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems8 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker16 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker17 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems9 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker18 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker19 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems10 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker20 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim DesignerRectTracker21 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Dim cBlendItems11 As GARTALIN.Windows.Forms.cBlendItems = New GARTALIN.Windows.Forms.cBlendItems
        Dim DesignerRectTracker22 As GARTALIN.Windows.Forms.DesignerRectTracker = New GARTALIN.Windows.Forms.DesignerRectTracker
        Me.tlpBase = New System.Windows.Forms.TableLayoutPanel
        Me.tlpMonthView = New GARTALIN.Windows.Forms.TableLayoutControl
        Me.btnToday = New GARTALIN.Windows.Forms.CButton
        Me.btnPrevMonth = New GARTALIN.Windows.Forms.CButton
        Me.btnNextMonth = New GARTALIN.Windows.Forms.CButton
        Me.btnCurrentMonth = New GARTALIN.Windows.Forms.CButton
        Me.tlpMonth = New GARTALIN.Windows.Forms.TableLayoutControl
        Me.btnT1 = New GARTALIN.Windows.Forms.CButton
        Me.btnT2 = New GARTALIN.Windows.Forms.CButton
        Me.btnT3 = New GARTALIN.Windows.Forms.CButton
        Me.btnT4 = New GARTALIN.Windows.Forms.CButton
        Me.btnT5 = New GARTALIN.Windows.Forms.CButton
        Me.btnT6 = New GARTALIN.Windows.Forms.CButton
        Me.btnT7 = New GARTALIN.Windows.Forms.CButton
        Me.tlpBase.SuspendLayout()
        Me.tlpMonthView.SuspendLayout()
        Me.tlpMonth.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpBase
        '
        Me.tlpBase.ColumnCount = 1
        Me.tlpBase.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.tlpBase.Controls.Add(Me.tlpMonthView, 0, 0)
        Me.tlpBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpBase.Location = New System.Drawing.Point(0, 0)
        Me.tlpBase.Name = "tlpBase"
        Me.tlpBase.RowCount = 1
        Me.tlpBase.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 77.77778!))
        Me.tlpBase.Size = New System.Drawing.Size(457, 378)
        Me.tlpBase.TabIndex = 0
        '
        'tlpMonthView
        '
        Me.tlpMonthView.BorderColor = System.Drawing.Color.Black
        Me.tlpMonthView.BorderType = System.Drawing.Drawing2D.DashStyle.Solid
        Me.tlpMonthView.ColumnCount = 3
        Me.tlpMonthView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMonthView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMonthView.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMonthView.Controls.Add(Me.btnCurrentMonth, 0, 1)
        Me.tlpMonthView.Controls.Add(Me.btnNextMonth, 2, 0)
        Me.tlpMonthView.Controls.Add(Me.btnPrevMonth, 0, 0)
        Me.tlpMonthView.Controls.Add(Me.btnToday, 1, 0)
        Me.tlpMonthView.Controls.Add(Me.tlpMonth, 0, 2)
        Me.tlpMonthView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMonthView.Location = New System.Drawing.Point(3, 3)
        Me.tlpMonthView.Name = "tlpMonthView"
        Me.tlpMonthView.RowCount = 3
        Me.tlpMonthView.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.tlpMonthView.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.tlpMonthView.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMonthView.ShowBorder = False
        Me.tlpMonthView.Size = New System.Drawing.Size(451, 372)
        Me.tlpMonthView.TabIndex = 0
        '
        'btnToday
        '
        Me.btnToday.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker7.IsActive = False
        DesignerRectTracker7.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker7.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnToday.CenterPtTracker = DesignerRectTracker7
        cBlendItems1.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems1.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnToday.ColorFillBlend = cBlendItems1
        Me.btnToday.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnToday.Corners.All = CType(1, Short)
        Me.btnToday.Corners.LowerLeft = CType(1, Short)
        Me.btnToday.Corners.LowerRight = CType(1, Short)
        Me.btnToday.Corners.UpperLeft = CType(1, Short)
        Me.btnToday.Corners.UpperRight = CType(1, Short)
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnToday.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnToday.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnToday.FocalPoints.CenterPtX = 0.5!
        Me.btnToday.FocalPoints.CenterPtY = 0.5!
        Me.btnToday.FocalPoints.FocusPtX = 0.0!
        Me.btnToday.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker8.IsActive = False
        DesignerRectTracker8.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker8.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnToday.FocusPtTracker = DesignerRectTracker8
        Me.btnToday.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnToday.ForeColor = System.Drawing.Color.Black
        Me.btnToday.Image = Nothing
        Me.btnToday.ImageIndex = 0
        Me.btnToday.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnToday.Location = New System.Drawing.Point(29, 1)
        Me.btnToday.Margin = New System.Windows.Forms.Padding(1)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnToday.SideImage = Nothing
        Me.btnToday.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnToday.Size = New System.Drawing.Size(393, 68)
        Me.btnToday.TabIndex = 0
        Me.btnToday.Text = "Today"
        Me.btnToday.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnToday.TextShadowShow = False
        Me.btnToday.UseMnemonic = True
        '
        'btnPrevMonth
        '
        Me.btnPrevMonth.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker5.IsActive = False
        DesignerRectTracker5.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker5.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnPrevMonth.CenterPtTracker = DesignerRectTracker5
        cBlendItems2.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems2.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnPrevMonth.ColorFillBlend = cBlendItems2
        Me.btnPrevMonth.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnPrevMonth.Corners.All = CType(1, Short)
        Me.btnPrevMonth.Corners.LowerLeft = CType(1, Short)
        Me.btnPrevMonth.Corners.LowerRight = CType(1, Short)
        Me.btnPrevMonth.Corners.UpperLeft = CType(1, Short)
        Me.btnPrevMonth.Corners.UpperRight = CType(1, Short)
        Me.btnPrevMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevMonth.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnPrevMonth.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnPrevMonth.FocalPoints.CenterPtX = 0.4615385!
        Me.btnPrevMonth.FocalPoints.CenterPtY = 0.4117647!
        Me.btnPrevMonth.FocalPoints.FocusPtX = 0.0!
        Me.btnPrevMonth.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker6.IsActive = False
        DesignerRectTracker6.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker6.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnPrevMonth.FocusPtTracker = DesignerRectTracker6
        Me.btnPrevMonth.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnPrevMonth.ForeColor = System.Drawing.Color.Black
        Me.btnPrevMonth.Image = Nothing
        Me.btnPrevMonth.ImageIndex = 0
        Me.btnPrevMonth.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnPrevMonth.Location = New System.Drawing.Point(1, 1)
        Me.btnPrevMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.btnPrevMonth.Name = "btnPrevMonth"
        Me.btnPrevMonth.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnPrevMonth.SideImage = Nothing
        Me.btnPrevMonth.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnPrevMonth.Size = New System.Drawing.Size(26, 68)
        Me.btnPrevMonth.TabIndex = 1
        Me.btnPrevMonth.Text = "Today"
        Me.btnPrevMonth.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnPrevMonth.TextShadowShow = False
        Me.btnPrevMonth.UseMnemonic = True
        '
        'btnNextMonth
        '
        Me.btnNextMonth.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker3.IsActive = False
        DesignerRectTracker3.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker3.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnNextMonth.CenterPtTracker = DesignerRectTracker3
        cBlendItems3.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems3.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnNextMonth.ColorFillBlend = cBlendItems3
        Me.btnNextMonth.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnNextMonth.Corners.All = CType(1, Short)
        Me.btnNextMonth.Corners.LowerLeft = CType(1, Short)
        Me.btnNextMonth.Corners.LowerRight = CType(1, Short)
        Me.btnNextMonth.Corners.UpperLeft = CType(1, Short)
        Me.btnNextMonth.Corners.UpperRight = CType(1, Short)
        Me.btnNextMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNextMonth.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnNextMonth.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnNextMonth.FocalPoints.CenterPtX = 0.5!
        Me.btnNextMonth.FocalPoints.CenterPtY = 0.5!
        Me.btnNextMonth.FocalPoints.FocusPtX = 0.0!
        Me.btnNextMonth.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker4.IsActive = False
        DesignerRectTracker4.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker4.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnNextMonth.FocusPtTracker = DesignerRectTracker4
        Me.btnNextMonth.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnNextMonth.ForeColor = System.Drawing.Color.Black
        Me.btnNextMonth.Image = Nothing
        Me.btnNextMonth.ImageIndex = 0
        Me.btnNextMonth.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnNextMonth.Location = New System.Drawing.Point(424, 1)
        Me.btnNextMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.btnNextMonth.Name = "btnNextMonth"
        Me.btnNextMonth.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnNextMonth.SideImage = Nothing
        Me.btnNextMonth.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnNextMonth.Size = New System.Drawing.Size(26, 68)
        Me.btnNextMonth.TabIndex = 2
        Me.btnNextMonth.Text = "Today"
        Me.btnNextMonth.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnNextMonth.TextShadowShow = False
        Me.btnNextMonth.UseMnemonic = True
        '
        'btnCurrentMonth
        '
        Me.btnCurrentMonth.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker1.IsActive = False
        DesignerRectTracker1.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker1.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnCurrentMonth.CenterPtTracker = DesignerRectTracker1
        cBlendItems4.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems4.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnCurrentMonth.ColorFillBlend = cBlendItems4
        Me.btnCurrentMonth.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.tlpMonthView.SetColumnSpan(Me.btnCurrentMonth, 3)
        Me.btnCurrentMonth.Corners.All = CType(1, Short)
        Me.btnCurrentMonth.Corners.LowerLeft = CType(1, Short)
        Me.btnCurrentMonth.Corners.LowerRight = CType(1, Short)
        Me.btnCurrentMonth.Corners.UpperLeft = CType(1, Short)
        Me.btnCurrentMonth.Corners.UpperRight = CType(1, Short)
        Me.btnCurrentMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnCurrentMonth.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnCurrentMonth.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnCurrentMonth.FocalPoints.CenterPtX = 1.0!
        Me.btnCurrentMonth.FocalPoints.CenterPtY = 0.53125!
        Me.btnCurrentMonth.FocalPoints.FocusPtX = 0.0!
        Me.btnCurrentMonth.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker2.IsActive = False
        DesignerRectTracker2.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker2.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnCurrentMonth.FocusPtTracker = DesignerRectTracker2
        Me.btnCurrentMonth.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnCurrentMonth.ForeColor = System.Drawing.Color.Black
        Me.btnCurrentMonth.Image = Nothing
        Me.btnCurrentMonth.ImageIndex = 0
        Me.btnCurrentMonth.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnCurrentMonth.Location = New System.Drawing.Point(1, 71)
        Me.btnCurrentMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.btnCurrentMonth.Name = "btnCurrentMonth"
        Me.btnCurrentMonth.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnCurrentMonth.SideImage = Nothing
        Me.btnCurrentMonth.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnCurrentMonth.Size = New System.Drawing.Size(449, 38)
        Me.btnCurrentMonth.TabIndex = 3
        Me.btnCurrentMonth.Text = "Current Month"
        Me.btnCurrentMonth.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnCurrentMonth.TextShadowShow = False
        Me.btnCurrentMonth.UseMnemonic = True
        '
        'tlpMonth
        '
        Me.tlpMonth.BorderColor = System.Drawing.Color.Black
        Me.tlpMonth.BorderType = System.Drawing.Drawing2D.DashStyle.Dash
        Me.tlpMonth.ColumnCount = 7
        Me.tlpMonthView.SetColumnSpan(Me.tlpMonth, 3)
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tlpMonth.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tlpMonth.Controls.Add(Me.btnT1, 0, 0)
        Me.tlpMonth.Controls.Add(Me.btnT2, 1, 0)
        Me.tlpMonth.Controls.Add(Me.btnT3, 2, 0)
        Me.tlpMonth.Controls.Add(Me.btnT4, 3, 0)
        Me.tlpMonth.Controls.Add(Me.btnT5, 4, 0)
        Me.tlpMonth.Controls.Add(Me.btnT6, 5, 0)
        Me.tlpMonth.Controls.Add(Me.btnT7, 6, 0)
        Me.tlpMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpMonth.Location = New System.Drawing.Point(1, 111)
        Me.tlpMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.tlpMonth.Name = "tlpMonth"
        Me.tlpMonth.RowCount = 7
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tlpMonth.ShowBorder = True
        Me.tlpMonth.Size = New System.Drawing.Size(449, 260)
        Me.tlpMonth.TabIndex = 4
        '
        'btnT1
        '
        Me.btnT1.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker9.IsActive = False
        DesignerRectTracker9.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker9.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT1.CenterPtTracker = DesignerRectTracker9
        cBlendItems5.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems5.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT1.ColorFillBlend = cBlendItems5
        Me.btnT1.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT1.Corners.All = CType(1, Short)
        Me.btnT1.Corners.LowerLeft = CType(1, Short)
        Me.btnT1.Corners.LowerRight = CType(1, Short)
        Me.btnT1.Corners.UpperLeft = CType(1, Short)
        Me.btnT1.Corners.UpperRight = CType(1, Short)
        Me.btnT1.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT1.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT1.FocalPoints.CenterPtX = 1.0!
        Me.btnT1.FocalPoints.CenterPtY = 0.53125!
        Me.btnT1.FocalPoints.FocusPtX = 0.0!
        Me.btnT1.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker10.IsActive = False
        DesignerRectTracker10.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker10.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT1.FocusPtTracker = DesignerRectTracker10
        Me.btnT1.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT1.ForeColor = System.Drawing.Color.Black
        Me.btnT1.Image = Nothing
        Me.btnT1.ImageIndex = 0
        Me.btnT1.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT1.Location = New System.Drawing.Point(1, 1)
        Me.btnT1.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT1.Name = "btnT1"
        Me.btnT1.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT1.SideImage = Nothing
        Me.btnT1.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT1.Size = New System.Drawing.Size(62, 26)
        Me.btnT1.TabIndex = 4
        Me.btnT1.Text = ""
        Me.btnT1.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT1.TextShadowShow = False
        Me.btnT1.UseMnemonic = True
        '
        'btnT2
        '
        Me.btnT2.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker11.IsActive = False
        DesignerRectTracker11.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker11.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT2.CenterPtTracker = DesignerRectTracker11
        cBlendItems6.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems6.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT2.ColorFillBlend = cBlendItems6
        Me.btnT2.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT2.Corners.All = CType(1, Short)
        Me.btnT2.Corners.LowerLeft = CType(1, Short)
        Me.btnT2.Corners.LowerRight = CType(1, Short)
        Me.btnT2.Corners.UpperLeft = CType(1, Short)
        Me.btnT2.Corners.UpperRight = CType(1, Short)
        Me.btnT2.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT2.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT2.FocalPoints.CenterPtX = 1.0!
        Me.btnT2.FocalPoints.CenterPtY = 0.53125!
        Me.btnT2.FocalPoints.FocusPtX = 0.0!
        Me.btnT2.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker12.IsActive = False
        DesignerRectTracker12.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker12.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT2.FocusPtTracker = DesignerRectTracker12
        Me.btnT2.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT2.ForeColor = System.Drawing.Color.Black
        Me.btnT2.Image = Nothing
        Me.btnT2.ImageIndex = 0
        Me.btnT2.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT2.Location = New System.Drawing.Point(65, 1)
        Me.btnT2.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT2.Name = "btnT2"
        Me.btnT2.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT2.SideImage = Nothing
        Me.btnT2.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT2.Size = New System.Drawing.Size(62, 26)
        Me.btnT2.TabIndex = 4
        Me.btnT2.Text = ""
        Me.btnT2.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT2.TextShadowShow = False
        Me.btnT2.UseMnemonic = True
        '
        'btnT3
        '
        Me.btnT3.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker13.IsActive = False
        DesignerRectTracker13.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker13.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT3.CenterPtTracker = DesignerRectTracker13
        cBlendItems7.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems7.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT3.ColorFillBlend = cBlendItems7
        Me.btnT3.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT3.Corners.All = CType(1, Short)
        Me.btnT3.Corners.LowerLeft = CType(1, Short)
        Me.btnT3.Corners.LowerRight = CType(1, Short)
        Me.btnT3.Corners.UpperLeft = CType(1, Short)
        Me.btnT3.Corners.UpperRight = CType(1, Short)
        Me.btnT3.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT3.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT3.FocalPoints.CenterPtX = 1.0!
        Me.btnT3.FocalPoints.CenterPtY = 0.53125!
        Me.btnT3.FocalPoints.FocusPtX = 0.0!
        Me.btnT3.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker14.IsActive = False
        DesignerRectTracker14.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker14.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT3.FocusPtTracker = DesignerRectTracker14
        Me.btnT3.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT3.ForeColor = System.Drawing.Color.Black
        Me.btnT3.Image = Nothing
        Me.btnT3.ImageIndex = 0
        Me.btnT3.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT3.Location = New System.Drawing.Point(129, 1)
        Me.btnT3.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT3.Name = "btnT3"
        Me.btnT3.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT3.SideImage = Nothing
        Me.btnT3.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT3.Size = New System.Drawing.Size(62, 26)
        Me.btnT3.TabIndex = 4
        Me.btnT3.Text = ""
        Me.btnT3.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT3.TextShadowShow = False
        Me.btnT3.UseMnemonic = True
        '
        'btnT4
        '
        Me.btnT4.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker15.IsActive = False
        DesignerRectTracker15.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker15.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT4.CenterPtTracker = DesignerRectTracker15
        cBlendItems8.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems8.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT4.ColorFillBlend = cBlendItems8
        Me.btnT4.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT4.Corners.All = CType(1, Short)
        Me.btnT4.Corners.LowerLeft = CType(1, Short)
        Me.btnT4.Corners.LowerRight = CType(1, Short)
        Me.btnT4.Corners.UpperLeft = CType(1, Short)
        Me.btnT4.Corners.UpperRight = CType(1, Short)
        Me.btnT4.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT4.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT4.FocalPoints.CenterPtX = 1.0!
        Me.btnT4.FocalPoints.CenterPtY = 0.53125!
        Me.btnT4.FocalPoints.FocusPtX = 0.0!
        Me.btnT4.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker16.IsActive = False
        DesignerRectTracker16.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker16.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT4.FocusPtTracker = DesignerRectTracker16
        Me.btnT4.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT4.ForeColor = System.Drawing.Color.Black
        Me.btnT4.Image = Nothing
        Me.btnT4.ImageIndex = 0
        Me.btnT4.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT4.Location = New System.Drawing.Point(193, 1)
        Me.btnT4.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT4.Name = "btnT4"
        Me.btnT4.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT4.SideImage = Nothing
        Me.btnT4.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT4.Size = New System.Drawing.Size(62, 26)
        Me.btnT4.TabIndex = 4
        Me.btnT4.Text = ""
        Me.btnT4.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT4.TextShadowShow = False
        Me.btnT4.UseMnemonic = True
        '
        'btnT5
        '
        Me.btnT5.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker17.IsActive = False
        DesignerRectTracker17.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker17.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT5.CenterPtTracker = DesignerRectTracker17
        cBlendItems9.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems9.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT5.ColorFillBlend = cBlendItems9
        Me.btnT5.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT5.Corners.All = CType(1, Short)
        Me.btnT5.Corners.LowerLeft = CType(1, Short)
        Me.btnT5.Corners.LowerRight = CType(1, Short)
        Me.btnT5.Corners.UpperLeft = CType(1, Short)
        Me.btnT5.Corners.UpperRight = CType(1, Short)
        Me.btnT5.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT5.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT5.FocalPoints.CenterPtX = 1.0!
        Me.btnT5.FocalPoints.CenterPtY = 0.53125!
        Me.btnT5.FocalPoints.FocusPtX = 0.0!
        Me.btnT5.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker18.IsActive = False
        DesignerRectTracker18.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker18.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT5.FocusPtTracker = DesignerRectTracker18
        Me.btnT5.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT5.ForeColor = System.Drawing.Color.Black
        Me.btnT5.Image = Nothing
        Me.btnT5.ImageIndex = 0
        Me.btnT5.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT5.Location = New System.Drawing.Point(257, 1)
        Me.btnT5.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT5.Name = "btnT5"
        Me.btnT5.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT5.SideImage = Nothing
        Me.btnT5.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT5.Size = New System.Drawing.Size(62, 26)
        Me.btnT5.TabIndex = 4
        Me.btnT5.Text = ""
        Me.btnT5.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT5.TextShadowShow = False
        Me.btnT5.UseMnemonic = True
        '
        'btnT6
        '
        Me.btnT6.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker19.IsActive = False
        DesignerRectTracker19.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker19.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT6.CenterPtTracker = DesignerRectTracker19
        cBlendItems10.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems10.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT6.ColorFillBlend = cBlendItems10
        Me.btnT6.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT6.Corners.All = CType(1, Short)
        Me.btnT6.Corners.LowerLeft = CType(1, Short)
        Me.btnT6.Corners.LowerRight = CType(1, Short)
        Me.btnT6.Corners.UpperLeft = CType(1, Short)
        Me.btnT6.Corners.UpperRight = CType(1, Short)
        Me.btnT6.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT6.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT6.FocalPoints.CenterPtX = 1.0!
        Me.btnT6.FocalPoints.CenterPtY = 0.53125!
        Me.btnT6.FocalPoints.FocusPtX = 0.0!
        Me.btnT6.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker20.IsActive = False
        DesignerRectTracker20.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker20.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT6.FocusPtTracker = DesignerRectTracker20
        Me.btnT6.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT6.ForeColor = System.Drawing.Color.Black
        Me.btnT6.Image = Nothing
        Me.btnT6.ImageIndex = 0
        Me.btnT6.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT6.Location = New System.Drawing.Point(321, 1)
        Me.btnT6.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT6.Name = "btnT6"
        Me.btnT6.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT6.SideImage = Nothing
        Me.btnT6.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT6.Size = New System.Drawing.Size(62, 26)
        Me.btnT6.TabIndex = 4
        Me.btnT6.Text = ""
        Me.btnT6.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT6.TextShadowShow = False
        Me.btnT6.UseMnemonic = True
        '
        'btnT7
        '
        Me.btnT7.BorderColor = System.Drawing.Color.DimGray
        DesignerRectTracker21.IsActive = False
        DesignerRectTracker21.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker21.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT7.CenterPtTracker = DesignerRectTracker21
        cBlendItems11.iColor = New System.Drawing.Color() {System.Drawing.Color.AliceBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.Navy}
        cBlendItems11.iPoint = New Single() {0.0!, 0.5!, 1.0!}
        Me.btnT7.ColorFillBlend = cBlendItems11
        Me.btnT7.ColorFillSolid = System.Drawing.SystemColors.Control
        Me.btnT7.Corners.All = CType(1, Short)
        Me.btnT7.Corners.LowerLeft = CType(1, Short)
        Me.btnT7.Corners.LowerRight = CType(1, Short)
        Me.btnT7.Corners.UpperLeft = CType(1, Short)
        Me.btnT7.Corners.UpperRight = CType(1, Short)
        Me.btnT7.FillType = GARTALIN.Windows.Forms.CButton.eFillType.Linear
        Me.btnT7.FillTypeLinear = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.btnT7.FocalPoints.CenterPtX = 1.0!
        Me.btnT7.FocalPoints.CenterPtY = 0.53125!
        Me.btnT7.FocalPoints.FocusPtX = 0.0!
        Me.btnT7.FocalPoints.FocusPtY = 0.0!
        DesignerRectTracker22.IsActive = False
        DesignerRectTracker22.TrackerRectangle = CType(resources.GetObject("DesignerRectTracker22.TrackerRectangle"), System.Drawing.RectangleF)
        Me.btnT7.FocusPtTracker = DesignerRectTracker22
        Me.btnT7.Font = New System.Drawing.Font("Tahoma", 9.25!)
        Me.btnT7.ForeColor = System.Drawing.Color.Black
        Me.btnT7.Image = Nothing
        Me.btnT7.ImageIndex = 0
        Me.btnT7.ImageSize = New System.Drawing.Size(16, 16)
        Me.btnT7.Location = New System.Drawing.Point(385, 1)
        Me.btnT7.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT7.Name = "btnT7"
        Me.btnT7.Shape = GARTALIN.Windows.Forms.CButton.eShape.Rounded
        Me.btnT7.SideImage = Nothing
        Me.btnT7.SideImageSize = New System.Drawing.Size(48, 48)
        Me.btnT7.Size = New System.Drawing.Size(62, 26)
        Me.btnT7.TabIndex = 4
        Me.btnT7.Text = ""
        Me.btnT7.TextMargin = New System.Windows.Forms.Padding(2)
        Me.btnT7.TextShadowShow = False
        Me.btnT7.UseMnemonic = True
        '
        'CalendarView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpBase)
        Me.Name = "CalendarView"
        Me.Size = New System.Drawing.Size(457, 378)
        Me.tlpBase.ResumeLayout(False)
        Me.tlpMonthView.ResumeLayout(False)
        Me.tlpMonth.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpBase As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tlpMonthView As GARTALIN.Windows.Forms.TableLayoutControl
    Friend WithEvents btnToday As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnNextMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnPrevMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnCurrentMonth As GARTALIN.Windows.Forms.CButton
    Friend WithEvents tlpMonth As GARTALIN.Windows.Forms.TableLayoutControl
    Friend WithEvents btnT1 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT2 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT3 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT4 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT5 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT6 As GARTALIN.Windows.Forms.CButton
    Friend WithEvents btnT7 As GARTALIN.Windows.Forms.CButton

End Class
