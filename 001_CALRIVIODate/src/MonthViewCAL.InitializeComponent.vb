Imports CALRIVIO.Date.Unit
Imports System.Drawing.Drawing2D

Partial Public Class MonthViewCAL
    Inherits System.Windows.Forms.UserControl
#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tblMain = New System.Windows.Forms.TableLayoutPanel()
        Me.tblViewer = New System.Windows.Forms.TableLayoutPanel()
        Me.tblCalendar = New System.Windows.Forms.TableLayoutPanel()
        Me.tblDays = New System.Windows.Forms.TableLayoutPanel()
        Me.D7 = New CALRIVIO.Date.GlassButton()
        Me.D6 = New CALRIVIO.Date.GlassButton()
        Me.D5 = New CALRIVIO.Date.GlassButton()
        Me.D4 = New CALRIVIO.Date.GlassButton()
        Me.D3 = New CALRIVIO.Date.GlassButton()
        Me.D2 = New CALRIVIO.Date.GlassButton()
        Me.D1 = New CALRIVIO.Date.GlassButton()
        Me.DM1 = New CALRIVIO.Date.GlassButton()
        Me.DM2 = New CALRIVIO.Date.GlassButton()
        Me.DM3 = New CALRIVIO.Date.GlassButton()
        Me.DM4 = New CALRIVIO.Date.GlassButton()
        Me.DM5 = New CALRIVIO.Date.GlassButton()
        Me.DM6 = New CALRIVIO.Date.GlassButton()
        Me.DM7 = New CALRIVIO.Date.GlassButton()
        Me.DM8 = New CALRIVIO.Date.GlassButton()
        Me.DM9 = New CALRIVIO.Date.GlassButton()
        Me.DM10 = New CALRIVIO.Date.GlassButton()
        Me.DM11 = New CALRIVIO.Date.GlassButton()
        Me.DM12 = New CALRIVIO.Date.GlassButton()
        Me.DM13 = New CALRIVIO.Date.GlassButton()
        Me.DM14 = New CALRIVIO.Date.GlassButton()
        Me.DM15 = New CALRIVIO.Date.GlassButton()
        Me.DM16 = New CALRIVIO.Date.GlassButton()
        Me.DM17 = New CALRIVIO.Date.GlassButton()
        Me.DM18 = New CALRIVIO.Date.GlassButton()
        Me.DM19 = New CALRIVIO.Date.GlassButton()
        Me.DM20 = New CALRIVIO.Date.GlassButton()
        Me.DM21 = New CALRIVIO.Date.GlassButton()
        Me.DM22 = New CALRIVIO.Date.GlassButton()
        Me.DM23 = New CALRIVIO.Date.GlassButton()
        Me.DM24 = New CALRIVIO.Date.GlassButton()
        Me.DM25 = New CALRIVIO.Date.GlassButton()
        Me.DM26 = New CALRIVIO.Date.GlassButton()
        Me.DM27 = New CALRIVIO.Date.GlassButton()
        Me.DM28 = New CALRIVIO.Date.GlassButton()
        Me.DM29 = New CALRIVIO.Date.GlassButton()
        Me.DM30 = New CALRIVIO.Date.GlassButton()
        Me.DM31 = New CALRIVIO.Date.GlassButton()
        Me.DM32 = New CALRIVIO.Date.GlassButton()
        Me.DM33 = New CALRIVIO.Date.GlassButton()
        Me.DM34 = New CALRIVIO.Date.GlassButton()
        Me.DM35 = New CALRIVIO.Date.GlassButton()
        Me.DM36 = New CALRIVIO.Date.GlassButton()
        Me.DM37 = New CALRIVIO.Date.GlassButton()
        Me.DM38 = New CALRIVIO.Date.GlassButton()
        Me.DM39 = New CALRIVIO.Date.GlassButton()
        Me.DM40 = New CALRIVIO.Date.GlassButton()
        Me.DM41 = New CALRIVIO.Date.GlassButton()
        Me.DM42 = New CALRIVIO.Date.GlassButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tblToday = New System.Windows.Forms.TableLayoutPanel()
        Me.DMonth = New CALRIVIO.Date.GlassButton()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.DToday = New CALRIVIO.Date.GlassButton()
        Me.GlassButton1 = New CALRIVIO.Date.GlassButton()
        Me.GlassButton2 = New CALRIVIO.Date.GlassButton()
        Me.DPrevMonth = New CALRIVIO.Date.GlassButton()
        Me.DNextMonth = New CALRIVIO.Date.GlassButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.GlassButton4 = New CALRIVIO.Date.GlassButton()
        Me.GlassButton3 = New CALRIVIO.Date.GlassButton()
        Me.btnT = New CALRIVIO.Date.GlassButton()
        Me.btnToday = New CALRIVIO.Date.GlassButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.M12 = New CALRIVIO.Date.GlassButton()
        Me.M11 = New CALRIVIO.Date.GlassButton()
        Me.M10 = New CALRIVIO.Date.GlassButton()
        Me.M9 = New CALRIVIO.Date.GlassButton()
        Me.M8 = New CALRIVIO.Date.GlassButton()
        Me.M7 = New CALRIVIO.Date.GlassButton()
        Me.M6 = New CALRIVIO.Date.GlassButton()
        Me.M5 = New CALRIVIO.Date.GlassButton()
        Me.M4 = New CALRIVIO.Date.GlassButton()
        Me.M3 = New CALRIVIO.Date.GlassButton()
        Me.M2 = New CALRIVIO.Date.GlassButton()
        Me.M1 = New CALRIVIO.Date.GlassButton()
        Me.tblConversions = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSelected = New CALRIVIO.Date.GlassButton()
        Me.btnGreg = New CALRIVIO.Date.GlassButton()
        Me.btnHijri = New CALRIVIO.Date.GlassButton()
        Me.btnJalali = New CALRIVIO.Date.GlassButton()
        Me.btnEvents = New CALRIVIO.Date.GlassButton()
        Me.tblMain.SuspendLayout()
        Me.tblViewer.SuspendLayout()
        Me.tblCalendar.SuspendLayout()
        Me.tblDays.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tblToday.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.tblConversions.SuspendLayout()
        Me.SuspendLayout()
        '
        'tblMain
        '
        Me.tblMain.ColumnCount = 1
        Me.tblMain.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.Controls.Add(Me.tblViewer, 0, 0)
        Me.tblMain.Controls.Add(Me.tblConversions, 0, 1)
        Me.tblMain.Controls.Add(Me.btnEvents, 0, 2)
        Me.tblMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblMain.Location = New System.Drawing.Point(0, 0)
        Me.tblMain.Name = "tblMain"
        Me.tblMain.RowCount = 3
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblMain.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tblMain.Size = New System.Drawing.Size(524, 394)
        Me.tblMain.TabIndex = 0
        '
        'tblViewer
        '
        Me.tblViewer.ColumnCount = 4
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 0.0!))
        Me.tblViewer.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.tblViewer.Controls.Add(Me.tblCalendar, 1, 0)
        Me.tblViewer.Controls.Add(Me.DPrevMonth, 0, 0)
        Me.tblViewer.Controls.Add(Me.DNextMonth, 3, 0)
        Me.tblViewer.Controls.Add(Me.TableLayoutPanel1, 2, 0)
        Me.tblViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblViewer.Location = New System.Drawing.Point(0, 0)
        Me.tblViewer.Margin = New System.Windows.Forms.Padding(0)
        Me.tblViewer.Name = "tblViewer"
        Me.tblViewer.RowCount = 1
        Me.tblViewer.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblViewer.Size = New System.Drawing.Size(524, 294)
        Me.tblViewer.TabIndex = 0
        '
        'tblCalendar
        '
        Me.tblCalendar.ColumnCount = 1
        Me.tblCalendar.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCalendar.Controls.Add(Me.tblDays, 0, 1)
        Me.tblCalendar.Controls.Add(Me.Panel1, 0, 0)
        Me.tblCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblCalendar.Location = New System.Drawing.Point(0, 0)
        Me.tblCalendar.Margin = New System.Windows.Forms.Padding(0)
        Me.tblCalendar.Name = "tblCalendar"
        Me.tblCalendar.RowCount = 2
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.tblCalendar.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblCalendar.Size = New System.Drawing.Size(524, 294)
        Me.tblCalendar.TabIndex = 0
        '
        'tblDays
        '
        Me.tblDays.ColumnCount = 7
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tblDays.Controls.Add(Me.D7, 6, 0)
        Me.tblDays.Controls.Add(Me.D6, 5, 0)
        Me.tblDays.Controls.Add(Me.D5, 4, 0)
        Me.tblDays.Controls.Add(Me.D4, 3, 0)
        Me.tblDays.Controls.Add(Me.D3, 2, 0)
        Me.tblDays.Controls.Add(Me.D2, 1, 0)
        Me.tblDays.Controls.Add(Me.D1, 0, 0)
        Me.tblDays.Controls.Add(Me.DM1, 0, 1)
        Me.tblDays.Controls.Add(Me.DM2, 1, 1)
        Me.tblDays.Controls.Add(Me.DM3, 2, 1)
        Me.tblDays.Controls.Add(Me.DM4, 3, 1)
        Me.tblDays.Controls.Add(Me.DM5, 4, 1)
        Me.tblDays.Controls.Add(Me.DM6, 5, 1)
        Me.tblDays.Controls.Add(Me.DM7, 6, 1)
        Me.tblDays.Controls.Add(Me.DM8, 0, 2)
        Me.tblDays.Controls.Add(Me.DM9, 1, 2)
        Me.tblDays.Controls.Add(Me.DM10, 2, 2)
        Me.tblDays.Controls.Add(Me.DM11, 3, 2)
        Me.tblDays.Controls.Add(Me.DM12, 4, 2)
        Me.tblDays.Controls.Add(Me.DM13, 5, 2)
        Me.tblDays.Controls.Add(Me.DM14, 6, 2)
        Me.tblDays.Controls.Add(Me.DM15, 0, 3)
        Me.tblDays.Controls.Add(Me.DM16, 1, 3)
        Me.tblDays.Controls.Add(Me.DM17, 2, 3)
        Me.tblDays.Controls.Add(Me.DM18, 3, 3)
        Me.tblDays.Controls.Add(Me.DM19, 4, 3)
        Me.tblDays.Controls.Add(Me.DM20, 5, 3)
        Me.tblDays.Controls.Add(Me.DM21, 6, 3)
        Me.tblDays.Controls.Add(Me.DM22, 0, 4)
        Me.tblDays.Controls.Add(Me.DM23, 1, 4)
        Me.tblDays.Controls.Add(Me.DM24, 2, 4)
        Me.tblDays.Controls.Add(Me.DM25, 3, 4)
        Me.tblDays.Controls.Add(Me.DM26, 4, 4)
        Me.tblDays.Controls.Add(Me.DM27, 5, 4)
        Me.tblDays.Controls.Add(Me.DM28, 6, 4)
        Me.tblDays.Controls.Add(Me.DM29, 0, 5)
        Me.tblDays.Controls.Add(Me.DM30, 1, 5)
        Me.tblDays.Controls.Add(Me.DM31, 2, 5)
        Me.tblDays.Controls.Add(Me.DM32, 3, 5)
        Me.tblDays.Controls.Add(Me.DM33, 4, 5)
        Me.tblDays.Controls.Add(Me.DM34, 5, 5)
        Me.tblDays.Controls.Add(Me.DM35, 6, 5)
        Me.tblDays.Controls.Add(Me.DM36, 0, 6)
        Me.tblDays.Controls.Add(Me.DM37, 1, 6)
        Me.tblDays.Controls.Add(Me.DM38, 2, 6)
        Me.tblDays.Controls.Add(Me.DM39, 3, 6)
        Me.tblDays.Controls.Add(Me.DM40, 4, 6)
        Me.tblDays.Controls.Add(Me.DM41, 5, 6)
        Me.tblDays.Controls.Add(Me.DM42, 6, 6)
        Me.tblDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblDays.Location = New System.Drawing.Point(0, 90)
        Me.tblDays.Margin = New System.Windows.Forms.Padding(0)
        Me.tblDays.Name = "tblDays"
        Me.tblDays.RowCount = 7
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.tblDays.Size = New System.Drawing.Size(524, 204)
        Me.tblDays.TabIndex = 1
        '
        'D7
        '
        Me.D7.BackColor = System.Drawing.Color.Transparent
        Me.D7.BaseColor = System.Drawing.Color.White
        Me.D7.BaseStrokeColor = System.Drawing.Color.Black
        Me.D7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D7.Enabled = False
        Me.D7.FlatAppearance.BorderSize = 0
        Me.D7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D7.ImageSize = New System.Drawing.Size(24, 24)
        Me.D7.Location = New System.Drawing.Point(445, 1)
        Me.D7.Margin = New System.Windows.Forms.Padding(1)
        Me.D7.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D7.Name = "D7"
        Me.D7.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D7.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D7.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D7.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D7.Radius = 2
        Me.D7.Size = New System.Drawing.Size(78, 28)
        Me.D7.TabIndex = 0
        Me.D7.UseVisualStyleBackColor = False
        '
        'D6
        '
        Me.D6.BackColor = System.Drawing.Color.Transparent
        Me.D6.BaseColor = System.Drawing.Color.White
        Me.D6.BaseStrokeColor = System.Drawing.Color.Black
        Me.D6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D6.Enabled = False
        Me.D6.FlatAppearance.BorderSize = 0
        Me.D6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D6.ImageSize = New System.Drawing.Size(24, 24)
        Me.D6.Location = New System.Drawing.Point(371, 1)
        Me.D6.Margin = New System.Windows.Forms.Padding(1)
        Me.D6.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D6.Name = "D6"
        Me.D6.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D6.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D6.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D6.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D6.Radius = 2
        Me.D6.Size = New System.Drawing.Size(72, 28)
        Me.D6.TabIndex = 0
        Me.D6.UseVisualStyleBackColor = False
        '
        'D5
        '
        Me.D5.BackColor = System.Drawing.Color.Transparent
        Me.D5.BaseColor = System.Drawing.Color.White
        Me.D5.BaseStrokeColor = System.Drawing.Color.Black
        Me.D5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D5.Enabled = False
        Me.D5.FlatAppearance.BorderSize = 0
        Me.D5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D5.ImageSize = New System.Drawing.Size(24, 24)
        Me.D5.Location = New System.Drawing.Point(297, 1)
        Me.D5.Margin = New System.Windows.Forms.Padding(1)
        Me.D5.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D5.Name = "D5"
        Me.D5.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D5.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D5.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D5.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D5.Radius = 2
        Me.D5.Size = New System.Drawing.Size(72, 28)
        Me.D5.TabIndex = 0
        Me.D5.UseVisualStyleBackColor = False
        '
        'D4
        '
        Me.D4.BackColor = System.Drawing.Color.Transparent
        Me.D4.BaseColor = System.Drawing.Color.White
        Me.D4.BaseStrokeColor = System.Drawing.Color.Black
        Me.D4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D4.Enabled = False
        Me.D4.FlatAppearance.BorderSize = 0
        Me.D4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D4.ImageSize = New System.Drawing.Size(24, 24)
        Me.D4.Location = New System.Drawing.Point(223, 1)
        Me.D4.Margin = New System.Windows.Forms.Padding(1)
        Me.D4.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D4.Name = "D4"
        Me.D4.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D4.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D4.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D4.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D4.Radius = 2
        Me.D4.Size = New System.Drawing.Size(72, 28)
        Me.D4.TabIndex = 0
        Me.D4.UseVisualStyleBackColor = False
        '
        'D3
        '
        Me.D3.BackColor = System.Drawing.Color.Transparent
        Me.D3.BaseColor = System.Drawing.Color.White
        Me.D3.BaseStrokeColor = System.Drawing.Color.Black
        Me.D3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D3.Enabled = False
        Me.D3.FlatAppearance.BorderSize = 0
        Me.D3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D3.ImageSize = New System.Drawing.Size(24, 24)
        Me.D3.Location = New System.Drawing.Point(149, 1)
        Me.D3.Margin = New System.Windows.Forms.Padding(1)
        Me.D3.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D3.Name = "D3"
        Me.D3.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D3.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D3.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D3.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D3.Radius = 2
        Me.D3.Size = New System.Drawing.Size(72, 28)
        Me.D3.TabIndex = 0
        Me.D3.UseVisualStyleBackColor = False
        '
        'D2
        '
        Me.D2.BackColor = System.Drawing.Color.Transparent
        Me.D2.BaseColor = System.Drawing.Color.White
        Me.D2.BaseStrokeColor = System.Drawing.Color.Black
        Me.D2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D2.Enabled = False
        Me.D2.FlatAppearance.BorderSize = 0
        Me.D2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D2.ImageSize = New System.Drawing.Size(24, 24)
        Me.D2.Location = New System.Drawing.Point(75, 1)
        Me.D2.Margin = New System.Windows.Forms.Padding(1)
        Me.D2.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D2.Name = "D2"
        Me.D2.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D2.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D2.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D2.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D2.Radius = 2
        Me.D2.Size = New System.Drawing.Size(72, 28)
        Me.D2.TabIndex = 0
        Me.D2.UseVisualStyleBackColor = False
        '
        'D1
        '
        Me.D1.BackColor = System.Drawing.Color.Transparent
        Me.D1.BaseColor = System.Drawing.Color.White
        Me.D1.BaseStrokeColor = System.Drawing.Color.Black
        Me.D1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.D1.Enabled = False
        Me.D1.FlatAppearance.BorderSize = 0
        Me.D1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.D1.ImageSize = New System.Drawing.Size(24, 24)
        Me.D1.Location = New System.Drawing.Point(1, 1)
        Me.D1.Margin = New System.Windows.Forms.Padding(1)
        Me.D1.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.D1.Name = "D1"
        Me.D1.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.D1.OnStrokeColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(177, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.D1.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D1.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.D1.Radius = 2
        Me.D1.Size = New System.Drawing.Size(72, 28)
        Me.D1.TabIndex = 0
        Me.D1.UseVisualStyleBackColor = False
        '
        'DM1
        '
        Me.DM1.BackColor = System.Drawing.Color.Transparent
        Me.DM1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM1.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM1.FlatAppearance.BorderSize = 0
        Me.DM1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM1.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM1.Location = New System.Drawing.Point(1, 31)
        Me.DM1.Margin = New System.Windows.Forms.Padding(1)
        Me.DM1.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM1.Name = "DM1"
        Me.DM1.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM1.OnStrokeColor = System.Drawing.Color.Black
        Me.DM1.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM1.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM1.Radius = 2
        Me.DM1.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM1.Size = New System.Drawing.Size(72, 26)
        Me.DM1.TabIndex = 1
        Me.DM1.UseVisualStyleBackColor = False
        '
        'DM2
        '
        Me.DM2.BackColor = System.Drawing.Color.Transparent
        Me.DM2.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM2.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM2.FlatAppearance.BorderSize = 0
        Me.DM2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM2.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM2.Location = New System.Drawing.Point(75, 31)
        Me.DM2.Margin = New System.Windows.Forms.Padding(1)
        Me.DM2.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM2.Name = "DM2"
        Me.DM2.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM2.OnStrokeColor = System.Drawing.Color.Black
        Me.DM2.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM2.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM2.Radius = 2
        Me.DM2.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM2.Size = New System.Drawing.Size(72, 26)
        Me.DM2.TabIndex = 1
        Me.DM2.UseVisualStyleBackColor = False
        '
        'DM3
        '
        Me.DM3.BackColor = System.Drawing.Color.Transparent
        Me.DM3.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM3.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM3.FlatAppearance.BorderSize = 0
        Me.DM3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM3.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM3.Location = New System.Drawing.Point(149, 31)
        Me.DM3.Margin = New System.Windows.Forms.Padding(1)
        Me.DM3.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM3.Name = "DM3"
        Me.DM3.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM3.OnStrokeColor = System.Drawing.Color.Black
        Me.DM3.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM3.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM3.Radius = 2
        Me.DM3.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM3.Size = New System.Drawing.Size(72, 26)
        Me.DM3.TabIndex = 1
        Me.DM3.UseVisualStyleBackColor = False
        '
        'DM4
        '
        Me.DM4.BackColor = System.Drawing.Color.Transparent
        Me.DM4.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM4.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM4.FlatAppearance.BorderSize = 0
        Me.DM4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM4.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM4.Location = New System.Drawing.Point(223, 31)
        Me.DM4.Margin = New System.Windows.Forms.Padding(1)
        Me.DM4.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM4.Name = "DM4"
        Me.DM4.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM4.OnStrokeColor = System.Drawing.Color.Black
        Me.DM4.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM4.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM4.Radius = 2
        Me.DM4.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM4.Size = New System.Drawing.Size(72, 26)
        Me.DM4.TabIndex = 1
        Me.DM4.UseVisualStyleBackColor = False
        '
        'DM5
        '
        Me.DM5.BackColor = System.Drawing.Color.Transparent
        Me.DM5.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM5.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM5.FlatAppearance.BorderSize = 0
        Me.DM5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM5.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM5.Location = New System.Drawing.Point(297, 31)
        Me.DM5.Margin = New System.Windows.Forms.Padding(1)
        Me.DM5.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM5.Name = "DM5"
        Me.DM5.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM5.OnStrokeColor = System.Drawing.Color.Black
        Me.DM5.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM5.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM5.Radius = 2
        Me.DM5.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM5.Size = New System.Drawing.Size(72, 26)
        Me.DM5.TabIndex = 1
        Me.DM5.UseVisualStyleBackColor = False
        '
        'DM6
        '
        Me.DM6.BackColor = System.Drawing.Color.Transparent
        Me.DM6.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM6.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM6.FlatAppearance.BorderSize = 0
        Me.DM6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM6.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM6.Location = New System.Drawing.Point(371, 31)
        Me.DM6.Margin = New System.Windows.Forms.Padding(1)
        Me.DM6.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM6.Name = "DM6"
        Me.DM6.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM6.OnStrokeColor = System.Drawing.Color.Black
        Me.DM6.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM6.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM6.Radius = 2
        Me.DM6.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM6.Size = New System.Drawing.Size(72, 26)
        Me.DM6.TabIndex = 1
        Me.DM6.UseVisualStyleBackColor = False
        '
        'DM7
        '
        Me.DM7.BackColor = System.Drawing.Color.Transparent
        Me.DM7.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM7.BaseStrokeColor = System.Drawing.Color.Silver
        Me.DM7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM7.FlatAppearance.BorderSize = 0
        Me.DM7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM7.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM7.Location = New System.Drawing.Point(445, 31)
        Me.DM7.Margin = New System.Windows.Forms.Padding(1)
        Me.DM7.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM7.Name = "DM7"
        Me.DM7.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM7.OnStrokeColor = System.Drawing.Color.Black
        Me.DM7.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM7.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM7.Radius = 2
        Me.DM7.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM7.Size = New System.Drawing.Size(78, 26)
        Me.DM7.TabIndex = 1
        Me.DM7.UseVisualStyleBackColor = False
        '
        'DM8
        '
        Me.DM8.BackColor = System.Drawing.Color.Transparent
        Me.DM8.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM8.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM8.FlatAppearance.BorderSize = 0
        Me.DM8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM8.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM8.Location = New System.Drawing.Point(1, 59)
        Me.DM8.Margin = New System.Windows.Forms.Padding(1)
        Me.DM8.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM8.Name = "DM8"
        Me.DM8.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM8.OnStrokeColor = System.Drawing.Color.Black
        Me.DM8.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM8.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM8.Radius = 2
        Me.DM8.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM8.Size = New System.Drawing.Size(72, 26)
        Me.DM8.TabIndex = 1
        Me.DM8.UseVisualStyleBackColor = False
        '
        'DM9
        '
        Me.DM9.BackColor = System.Drawing.Color.Transparent
        Me.DM9.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM9.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM9.FlatAppearance.BorderSize = 0
        Me.DM9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM9.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM9.Location = New System.Drawing.Point(75, 59)
        Me.DM9.Margin = New System.Windows.Forms.Padding(1)
        Me.DM9.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM9.Name = "DM9"
        Me.DM9.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM9.OnStrokeColor = System.Drawing.Color.Black
        Me.DM9.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM9.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM9.Radius = 2
        Me.DM9.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM9.Size = New System.Drawing.Size(72, 26)
        Me.DM9.TabIndex = 1
        Me.DM9.UseVisualStyleBackColor = False
        '
        'DM10
        '
        Me.DM10.BackColor = System.Drawing.Color.Transparent
        Me.DM10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM10.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM10.FlatAppearance.BorderSize = 0
        Me.DM10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM10.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM10.Location = New System.Drawing.Point(149, 59)
        Me.DM10.Margin = New System.Windows.Forms.Padding(1)
        Me.DM10.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM10.Name = "DM10"
        Me.DM10.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM10.OnStrokeColor = System.Drawing.Color.Black
        Me.DM10.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM10.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM10.Radius = 2
        Me.DM10.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM10.Size = New System.Drawing.Size(72, 26)
        Me.DM10.TabIndex = 1
        Me.DM10.UseVisualStyleBackColor = False
        '
        'DM11
        '
        Me.DM11.BackColor = System.Drawing.Color.Transparent
        Me.DM11.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM11.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM11.FlatAppearance.BorderSize = 0
        Me.DM11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM11.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM11.Location = New System.Drawing.Point(223, 59)
        Me.DM11.Margin = New System.Windows.Forms.Padding(1)
        Me.DM11.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM11.Name = "DM11"
        Me.DM11.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM11.OnStrokeColor = System.Drawing.Color.Black
        Me.DM11.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM11.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM11.Radius = 2
        Me.DM11.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM11.Size = New System.Drawing.Size(72, 26)
        Me.DM11.TabIndex = 1
        Me.DM11.UseVisualStyleBackColor = False
        '
        'DM12
        '
        Me.DM12.BackColor = System.Drawing.Color.Transparent
        Me.DM12.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM12.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM12.FlatAppearance.BorderSize = 0
        Me.DM12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM12.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM12.Location = New System.Drawing.Point(297, 59)
        Me.DM12.Margin = New System.Windows.Forms.Padding(1)
        Me.DM12.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM12.Name = "DM12"
        Me.DM12.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM12.OnStrokeColor = System.Drawing.Color.Black
        Me.DM12.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM12.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM12.Radius = 2
        Me.DM12.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM12.Size = New System.Drawing.Size(72, 26)
        Me.DM12.TabIndex = 1
        Me.DM12.UseVisualStyleBackColor = False
        '
        'DM13
        '
        Me.DM13.BackColor = System.Drawing.Color.Transparent
        Me.DM13.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM13.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM13.FlatAppearance.BorderSize = 0
        Me.DM13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM13.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM13.Location = New System.Drawing.Point(371, 59)
        Me.DM13.Margin = New System.Windows.Forms.Padding(1)
        Me.DM13.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM13.Name = "DM13"
        Me.DM13.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM13.OnStrokeColor = System.Drawing.Color.Black
        Me.DM13.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM13.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM13.Radius = 2
        Me.DM13.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM13.Size = New System.Drawing.Size(72, 26)
        Me.DM13.TabIndex = 1
        Me.DM13.UseVisualStyleBackColor = False
        '
        'DM14
        '
        Me.DM14.BackColor = System.Drawing.Color.Transparent
        Me.DM14.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM14.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM14.FlatAppearance.BorderSize = 0
        Me.DM14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM14.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM14.Location = New System.Drawing.Point(445, 59)
        Me.DM14.Margin = New System.Windows.Forms.Padding(1)
        Me.DM14.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM14.Name = "DM14"
        Me.DM14.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM14.OnStrokeColor = System.Drawing.Color.Black
        Me.DM14.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM14.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM14.Radius = 2
        Me.DM14.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM14.Size = New System.Drawing.Size(78, 26)
        Me.DM14.TabIndex = 1
        Me.DM14.UseVisualStyleBackColor = False
        '
        'DM15
        '
        Me.DM15.BackColor = System.Drawing.Color.Transparent
        Me.DM15.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM15.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM15.FlatAppearance.BorderSize = 0
        Me.DM15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM15.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM15.Location = New System.Drawing.Point(1, 87)
        Me.DM15.Margin = New System.Windows.Forms.Padding(1)
        Me.DM15.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM15.Name = "DM15"
        Me.DM15.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM15.OnStrokeColor = System.Drawing.Color.Black
        Me.DM15.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM15.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM15.Radius = 2
        Me.DM15.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM15.Size = New System.Drawing.Size(72, 26)
        Me.DM15.TabIndex = 1
        Me.DM15.UseVisualStyleBackColor = False
        '
        'DM16
        '
        Me.DM16.BackColor = System.Drawing.Color.Transparent
        Me.DM16.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM16.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM16.FlatAppearance.BorderSize = 0
        Me.DM16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM16.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM16.Location = New System.Drawing.Point(75, 87)
        Me.DM16.Margin = New System.Windows.Forms.Padding(1)
        Me.DM16.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM16.Name = "DM16"
        Me.DM16.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM16.OnStrokeColor = System.Drawing.Color.Black
        Me.DM16.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM16.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM16.Radius = 2
        Me.DM16.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM16.Size = New System.Drawing.Size(72, 26)
        Me.DM16.TabIndex = 1
        Me.DM16.UseVisualStyleBackColor = False
        '
        'DM17
        '
        Me.DM17.BackColor = System.Drawing.Color.Transparent
        Me.DM17.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM17.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM17.FlatAppearance.BorderSize = 0
        Me.DM17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM17.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM17.Location = New System.Drawing.Point(149, 87)
        Me.DM17.Margin = New System.Windows.Forms.Padding(1)
        Me.DM17.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM17.Name = "DM17"
        Me.DM17.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM17.OnStrokeColor = System.Drawing.Color.Black
        Me.DM17.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM17.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM17.Radius = 2
        Me.DM17.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM17.Size = New System.Drawing.Size(72, 26)
        Me.DM17.TabIndex = 1
        Me.DM17.UseVisualStyleBackColor = False
        '
        'DM18
        '
        Me.DM18.BackColor = System.Drawing.Color.Transparent
        Me.DM18.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM18.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM18.FlatAppearance.BorderSize = 0
        Me.DM18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM18.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM18.Location = New System.Drawing.Point(223, 87)
        Me.DM18.Margin = New System.Windows.Forms.Padding(1)
        Me.DM18.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM18.Name = "DM18"
        Me.DM18.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM18.OnStrokeColor = System.Drawing.Color.Black
        Me.DM18.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM18.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM18.Radius = 2
        Me.DM18.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM18.Size = New System.Drawing.Size(72, 26)
        Me.DM18.TabIndex = 1
        Me.DM18.UseVisualStyleBackColor = False
        '
        'DM19
        '
        Me.DM19.BackColor = System.Drawing.Color.Transparent
        Me.DM19.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM19.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM19.FlatAppearance.BorderSize = 0
        Me.DM19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM19.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM19.Location = New System.Drawing.Point(297, 87)
        Me.DM19.Margin = New System.Windows.Forms.Padding(1)
        Me.DM19.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM19.Name = "DM19"
        Me.DM19.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM19.OnStrokeColor = System.Drawing.Color.Black
        Me.DM19.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM19.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM19.Radius = 2
        Me.DM19.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM19.Size = New System.Drawing.Size(72, 26)
        Me.DM19.TabIndex = 1
        Me.DM19.UseVisualStyleBackColor = False
        '
        'DM20
        '
        Me.DM20.BackColor = System.Drawing.Color.Transparent
        Me.DM20.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM20.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM20.FlatAppearance.BorderSize = 0
        Me.DM20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM20.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM20.Location = New System.Drawing.Point(371, 87)
        Me.DM20.Margin = New System.Windows.Forms.Padding(1)
        Me.DM20.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM20.Name = "DM20"
        Me.DM20.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM20.OnStrokeColor = System.Drawing.Color.Black
        Me.DM20.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM20.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM20.Radius = 2
        Me.DM20.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM20.Size = New System.Drawing.Size(72, 26)
        Me.DM20.TabIndex = 1
        Me.DM20.UseVisualStyleBackColor = False
        '
        'DM21
        '
        Me.DM21.BackColor = System.Drawing.Color.Transparent
        Me.DM21.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM21.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM21.FlatAppearance.BorderSize = 0
        Me.DM21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM21.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM21.Location = New System.Drawing.Point(445, 87)
        Me.DM21.Margin = New System.Windows.Forms.Padding(1)
        Me.DM21.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM21.Name = "DM21"
        Me.DM21.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM21.OnStrokeColor = System.Drawing.Color.Black
        Me.DM21.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM21.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM21.Radius = 2
        Me.DM21.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM21.Size = New System.Drawing.Size(78, 26)
        Me.DM21.TabIndex = 1
        Me.DM21.UseVisualStyleBackColor = False
        '
        'DM22
        '
        Me.DM22.BackColor = System.Drawing.Color.Transparent
        Me.DM22.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM22.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM22.FlatAppearance.BorderSize = 0
        Me.DM22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM22.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM22.Location = New System.Drawing.Point(1, 115)
        Me.DM22.Margin = New System.Windows.Forms.Padding(1)
        Me.DM22.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM22.Name = "DM22"
        Me.DM22.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM22.OnStrokeColor = System.Drawing.Color.Black
        Me.DM22.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM22.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM22.Radius = 2
        Me.DM22.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM22.Size = New System.Drawing.Size(72, 26)
        Me.DM22.TabIndex = 1
        Me.DM22.UseVisualStyleBackColor = False
        '
        'DM23
        '
        Me.DM23.BackColor = System.Drawing.Color.Transparent
        Me.DM23.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM23.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM23.FlatAppearance.BorderSize = 0
        Me.DM23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM23.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM23.Location = New System.Drawing.Point(75, 115)
        Me.DM23.Margin = New System.Windows.Forms.Padding(1)
        Me.DM23.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM23.Name = "DM23"
        Me.DM23.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM23.OnStrokeColor = System.Drawing.Color.Black
        Me.DM23.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM23.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM23.Radius = 2
        Me.DM23.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM23.Size = New System.Drawing.Size(72, 26)
        Me.DM23.TabIndex = 1
        Me.DM23.UseVisualStyleBackColor = False
        '
        'DM24
        '
        Me.DM24.BackColor = System.Drawing.Color.Transparent
        Me.DM24.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM24.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM24.FlatAppearance.BorderSize = 0
        Me.DM24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM24.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM24.Location = New System.Drawing.Point(149, 115)
        Me.DM24.Margin = New System.Windows.Forms.Padding(1)
        Me.DM24.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM24.Name = "DM24"
        Me.DM24.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM24.OnStrokeColor = System.Drawing.Color.Black
        Me.DM24.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM24.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM24.Radius = 2
        Me.DM24.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM24.Size = New System.Drawing.Size(72, 26)
        Me.DM24.TabIndex = 1
        Me.DM24.UseVisualStyleBackColor = False
        '
        'DM25
        '
        Me.DM25.BackColor = System.Drawing.Color.Transparent
        Me.DM25.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM25.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM25.FlatAppearance.BorderSize = 0
        Me.DM25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM25.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM25.Location = New System.Drawing.Point(223, 115)
        Me.DM25.Margin = New System.Windows.Forms.Padding(1)
        Me.DM25.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM25.Name = "DM25"
        Me.DM25.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM25.OnStrokeColor = System.Drawing.Color.Black
        Me.DM25.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM25.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM25.Radius = 2
        Me.DM25.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM25.Size = New System.Drawing.Size(72, 26)
        Me.DM25.TabIndex = 1
        Me.DM25.UseVisualStyleBackColor = False
        '
        'DM26
        '
        Me.DM26.BackColor = System.Drawing.Color.Transparent
        Me.DM26.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM26.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM26.FlatAppearance.BorderSize = 0
        Me.DM26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM26.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM26.Location = New System.Drawing.Point(297, 115)
        Me.DM26.Margin = New System.Windows.Forms.Padding(1)
        Me.DM26.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM26.Name = "DM26"
        Me.DM26.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM26.OnStrokeColor = System.Drawing.Color.Black
        Me.DM26.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM26.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM26.Radius = 2
        Me.DM26.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM26.Size = New System.Drawing.Size(72, 26)
        Me.DM26.TabIndex = 1
        Me.DM26.UseVisualStyleBackColor = False
        '
        'DM27
        '
        Me.DM27.BackColor = System.Drawing.Color.Transparent
        Me.DM27.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM27.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM27.FlatAppearance.BorderSize = 0
        Me.DM27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM27.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM27.Location = New System.Drawing.Point(371, 115)
        Me.DM27.Margin = New System.Windows.Forms.Padding(1)
        Me.DM27.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM27.Name = "DM27"
        Me.DM27.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM27.OnStrokeColor = System.Drawing.Color.Black
        Me.DM27.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM27.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM27.Radius = 2
        Me.DM27.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM27.Size = New System.Drawing.Size(72, 26)
        Me.DM27.TabIndex = 1
        Me.DM27.UseVisualStyleBackColor = False
        '
        'DM28
        '
        Me.DM28.BackColor = System.Drawing.Color.Transparent
        Me.DM28.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM28.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM28.FlatAppearance.BorderSize = 0
        Me.DM28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM28.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM28.Location = New System.Drawing.Point(445, 115)
        Me.DM28.Margin = New System.Windows.Forms.Padding(1)
        Me.DM28.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM28.Name = "DM28"
        Me.DM28.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM28.OnStrokeColor = System.Drawing.Color.Black
        Me.DM28.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM28.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM28.Radius = 2
        Me.DM28.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM28.Size = New System.Drawing.Size(78, 26)
        Me.DM28.TabIndex = 1
        Me.DM28.UseVisualStyleBackColor = False
        '
        'DM29
        '
        Me.DM29.BackColor = System.Drawing.Color.Transparent
        Me.DM29.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM29.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM29.FlatAppearance.BorderSize = 0
        Me.DM29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM29.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM29.Location = New System.Drawing.Point(1, 143)
        Me.DM29.Margin = New System.Windows.Forms.Padding(1)
        Me.DM29.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM29.Name = "DM29"
        Me.DM29.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM29.OnStrokeColor = System.Drawing.Color.Black
        Me.DM29.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM29.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM29.Radius = 2
        Me.DM29.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM29.Size = New System.Drawing.Size(72, 26)
        Me.DM29.TabIndex = 1
        Me.DM29.UseVisualStyleBackColor = False
        '
        'DM30
        '
        Me.DM30.BackColor = System.Drawing.Color.Transparent
        Me.DM30.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM30.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM30.FlatAppearance.BorderSize = 0
        Me.DM30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM30.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM30.Location = New System.Drawing.Point(75, 143)
        Me.DM30.Margin = New System.Windows.Forms.Padding(1)
        Me.DM30.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM30.Name = "DM30"
        Me.DM30.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM30.OnStrokeColor = System.Drawing.Color.Black
        Me.DM30.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM30.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM30.Radius = 2
        Me.DM30.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM30.Size = New System.Drawing.Size(72, 26)
        Me.DM30.TabIndex = 1
        Me.DM30.UseVisualStyleBackColor = False
        '
        'DM31
        '
        Me.DM31.BackColor = System.Drawing.Color.Transparent
        Me.DM31.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM31.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM31.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM31.FlatAppearance.BorderSize = 0
        Me.DM31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM31.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM31.Location = New System.Drawing.Point(149, 143)
        Me.DM31.Margin = New System.Windows.Forms.Padding(1)
        Me.DM31.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM31.Name = "DM31"
        Me.DM31.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM31.OnStrokeColor = System.Drawing.Color.Black
        Me.DM31.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM31.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM31.Radius = 2
        Me.DM31.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM31.Size = New System.Drawing.Size(72, 26)
        Me.DM31.TabIndex = 1
        Me.DM31.UseVisualStyleBackColor = False
        '
        'DM32
        '
        Me.DM32.BackColor = System.Drawing.Color.Transparent
        Me.DM32.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM32.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM32.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM32.FlatAppearance.BorderSize = 0
        Me.DM32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM32.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM32.Location = New System.Drawing.Point(223, 143)
        Me.DM32.Margin = New System.Windows.Forms.Padding(1)
        Me.DM32.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM32.Name = "DM32"
        Me.DM32.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM32.OnStrokeColor = System.Drawing.Color.Black
        Me.DM32.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM32.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM32.Radius = 2
        Me.DM32.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM32.Size = New System.Drawing.Size(72, 26)
        Me.DM32.TabIndex = 1
        Me.DM32.UseVisualStyleBackColor = False
        '
        'DM33
        '
        Me.DM33.BackColor = System.Drawing.Color.Transparent
        Me.DM33.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM33.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM33.FlatAppearance.BorderSize = 0
        Me.DM33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM33.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM33.Location = New System.Drawing.Point(297, 143)
        Me.DM33.Margin = New System.Windows.Forms.Padding(1)
        Me.DM33.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM33.Name = "DM33"
        Me.DM33.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM33.OnStrokeColor = System.Drawing.Color.Black
        Me.DM33.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM33.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM33.Radius = 2
        Me.DM33.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM33.Size = New System.Drawing.Size(72, 26)
        Me.DM33.TabIndex = 1
        Me.DM33.UseVisualStyleBackColor = False
        '
        'DM34
        '
        Me.DM34.BackColor = System.Drawing.Color.Transparent
        Me.DM34.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM34.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM34.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM34.FlatAppearance.BorderSize = 0
        Me.DM34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM34.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM34.Location = New System.Drawing.Point(371, 143)
        Me.DM34.Margin = New System.Windows.Forms.Padding(1)
        Me.DM34.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM34.Name = "DM34"
        Me.DM34.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM34.OnStrokeColor = System.Drawing.Color.Black
        Me.DM34.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM34.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM34.Radius = 2
        Me.DM34.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM34.Size = New System.Drawing.Size(72, 26)
        Me.DM34.TabIndex = 1
        Me.DM34.UseVisualStyleBackColor = False
        '
        'DM35
        '
        Me.DM35.BackColor = System.Drawing.Color.Transparent
        Me.DM35.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM35.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM35.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM35.FlatAppearance.BorderSize = 0
        Me.DM35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM35.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM35.Location = New System.Drawing.Point(445, 143)
        Me.DM35.Margin = New System.Windows.Forms.Padding(1)
        Me.DM35.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM35.Name = "DM35"
        Me.DM35.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM35.OnStrokeColor = System.Drawing.Color.Black
        Me.DM35.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM35.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM35.Radius = 2
        Me.DM35.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM35.Size = New System.Drawing.Size(78, 26)
        Me.DM35.TabIndex = 1
        Me.DM35.UseVisualStyleBackColor = False
        '
        'DM36
        '
        Me.DM36.BackColor = System.Drawing.Color.Transparent
        Me.DM36.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM36.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM36.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM36.FlatAppearance.BorderSize = 0
        Me.DM36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM36.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM36.Location = New System.Drawing.Point(1, 171)
        Me.DM36.Margin = New System.Windows.Forms.Padding(1)
        Me.DM36.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM36.Name = "DM36"
        Me.DM36.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM36.OnStrokeColor = System.Drawing.Color.Black
        Me.DM36.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM36.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM36.Radius = 2
        Me.DM36.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM36.Size = New System.Drawing.Size(72, 32)
        Me.DM36.TabIndex = 1
        Me.DM36.UseVisualStyleBackColor = False
        '
        'DM37
        '
        Me.DM37.BackColor = System.Drawing.Color.Transparent
        Me.DM37.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM37.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM37.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM37.FlatAppearance.BorderSize = 0
        Me.DM37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM37.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM37.Location = New System.Drawing.Point(75, 171)
        Me.DM37.Margin = New System.Windows.Forms.Padding(1)
        Me.DM37.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM37.Name = "DM37"
        Me.DM37.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM37.OnStrokeColor = System.Drawing.Color.Black
        Me.DM37.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM37.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM37.Radius = 2
        Me.DM37.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM37.Size = New System.Drawing.Size(72, 32)
        Me.DM37.TabIndex = 1
        Me.DM37.UseVisualStyleBackColor = False
        '
        'DM38
        '
        Me.DM38.BackColor = System.Drawing.Color.Transparent
        Me.DM38.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM38.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM38.FlatAppearance.BorderSize = 0
        Me.DM38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM38.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM38.Location = New System.Drawing.Point(149, 171)
        Me.DM38.Margin = New System.Windows.Forms.Padding(1)
        Me.DM38.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM38.Name = "DM38"
        Me.DM38.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM38.OnStrokeColor = System.Drawing.Color.Black
        Me.DM38.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM38.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM38.Radius = 2
        Me.DM38.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM38.Size = New System.Drawing.Size(72, 32)
        Me.DM38.TabIndex = 1
        Me.DM38.UseVisualStyleBackColor = False
        '
        'DM39
        '
        Me.DM39.BackColor = System.Drawing.Color.Transparent
        Me.DM39.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM39.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM39.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM39.FlatAppearance.BorderSize = 0
        Me.DM39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM39.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM39.Location = New System.Drawing.Point(223, 171)
        Me.DM39.Margin = New System.Windows.Forms.Padding(1)
        Me.DM39.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM39.Name = "DM39"
        Me.DM39.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM39.OnStrokeColor = System.Drawing.Color.Black
        Me.DM39.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM39.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM39.Radius = 2
        Me.DM39.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM39.Size = New System.Drawing.Size(72, 32)
        Me.DM39.TabIndex = 1
        Me.DM39.UseVisualStyleBackColor = False
        '
        'DM40
        '
        Me.DM40.BackColor = System.Drawing.Color.Transparent
        Me.DM40.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM40.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM40.FlatAppearance.BorderSize = 0
        Me.DM40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM40.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM40.Location = New System.Drawing.Point(297, 171)
        Me.DM40.Margin = New System.Windows.Forms.Padding(1)
        Me.DM40.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM40.Name = "DM40"
        Me.DM40.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM40.OnStrokeColor = System.Drawing.Color.Black
        Me.DM40.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM40.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM40.Radius = 2
        Me.DM40.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM40.Size = New System.Drawing.Size(72, 32)
        Me.DM40.TabIndex = 1
        Me.DM40.UseVisualStyleBackColor = False
        '
        'DM41
        '
        Me.DM41.BackColor = System.Drawing.Color.Transparent
        Me.DM41.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM41.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM41.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM41.FlatAppearance.BorderSize = 0
        Me.DM41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM41.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM41.Location = New System.Drawing.Point(371, 171)
        Me.DM41.Margin = New System.Windows.Forms.Padding(1)
        Me.DM41.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM41.Name = "DM41"
        Me.DM41.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM41.OnStrokeColor = System.Drawing.Color.Black
        Me.DM41.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM41.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM41.Radius = 2
        Me.DM41.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM41.Size = New System.Drawing.Size(72, 32)
        Me.DM41.TabIndex = 1
        Me.DM41.UseVisualStyleBackColor = False
        '
        'DM42
        '
        Me.DM42.BackColor = System.Drawing.Color.Transparent
        Me.DM42.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DM42.BaseStrokeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.DM42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DM42.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DM42.FlatAppearance.BorderSize = 0
        Me.DM42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DM42.ImageSize = New System.Drawing.Size(24, 24)
        Me.DM42.Location = New System.Drawing.Point(445, 171)
        Me.DM42.Margin = New System.Windows.Forms.Padding(1)
        Me.DM42.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DM42.Name = "DM42"
        Me.DM42.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DM42.OnStrokeColor = System.Drawing.Color.Black
        Me.DM42.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM42.PressStrokeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DM42.Radius = 2
        Me.DM42.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DM42.Size = New System.Drawing.Size(78, 32)
        Me.DM42.TabIndex = 1
        Me.DM42.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tblToday)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(524, 90)
        Me.Panel1.TabIndex = 2
        '
        'tblToday
        '
        Me.tblToday.ColumnCount = 1
        Me.tblToday.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblToday.Controls.Add(Me.DMonth, 0, 1)
        Me.tblToday.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.tblToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblToday.Location = New System.Drawing.Point(0, 0)
        Me.tblToday.Margin = New System.Windows.Forms.Padding(0)
        Me.tblToday.Name = "tblToday"
        Me.tblToday.RowCount = 2
        Me.tblToday.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tblToday.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tblToday.Size = New System.Drawing.Size(524, 90)
        Me.tblToday.TabIndex = 0
        '
        'DMonth
        '
        Me.DMonth.BackColor = System.Drawing.Color.Transparent
        Me.DMonth.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.DMonth.BaseStrokeColor = System.Drawing.Color.Black
        Me.DMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DMonth.FlatAppearance.BorderSize = 0
        Me.DMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DMonth.ImageSize = New System.Drawing.Size(24, 24)
        Me.DMonth.Location = New System.Drawing.Point(1, 56)
        Me.DMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DMonth.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DMonth.Name = "DMonth"
        Me.DMonth.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DMonth.OnStrokeColor = System.Drawing.Color.Black
        Me.DMonth.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DMonth.PressStrokeColor = System.Drawing.Color.Black
        Me.DMonth.Radius = 2
        Me.DMonth.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DMonth.Size = New System.Drawing.Size(522, 33)
        Me.DMonth.TabIndex = 0
        Me.DMonth.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.DToday, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GlassButton1, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GlassButton2, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(524, 55)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'DToday
        '
        Me.DToday.BackColor = System.Drawing.Color.Transparent
        Me.DToday.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.DToday.BaseStrokeColor = System.Drawing.Color.Black
        Me.DToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DToday.FlatAppearance.BorderSize = 0
        Me.DToday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DToday.ImageSize = New System.Drawing.Size(24, 24)
        Me.DToday.Location = New System.Drawing.Point(31, 1)
        Me.DToday.Margin = New System.Windows.Forms.Padding(1)
        Me.DToday.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DToday.Name = "DToday"
        Me.DToday.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.DToday.OnStrokeColor = System.Drawing.Color.Black
        Me.DToday.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DToday.PressStrokeColor = System.Drawing.Color.Black
        Me.DToday.Radius = 2
        Me.DToday.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.DToday.Size = New System.Drawing.Size(462, 53)
        Me.DToday.TabIndex = 0
        Me.DToday.UseVisualStyleBackColor = False
        '
        'GlassButton1
        '
        Me.GlassButton1.BackColor = System.Drawing.Color.Transparent
        Me.GlassButton1.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton1.BaseStrokeColor = System.Drawing.Color.Black
        Me.GlassButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton1.FlatAppearance.BorderSize = 0
        Me.GlassButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassButton1.Image = My.Resources.Resources._24x24_Go
        Me.GlassButton1.ImageSize = New System.Drawing.Size(24, 24)
        Me.GlassButton1.Location = New System.Drawing.Point(495, 1)
        Me.GlassButton1.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton1.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.GlassButton1.Name = "GlassButton1"
        Me.GlassButton1.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GlassButton1.OnStrokeColor = System.Drawing.Color.Black
        Me.GlassButton1.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton1.PressStrokeColor = System.Drawing.Color.Black
        Me.GlassButton1.Radius = 2
        Me.GlassButton1.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.GlassButton1.Size = New System.Drawing.Size(28, 53)
        Me.GlassButton1.TabIndex = 3
        Me.GlassButton1.UseVisualStyleBackColor = False
        '
        'GlassButton2
        '
        Me.GlassButton2.BackColor = System.Drawing.Color.Transparent
        Me.GlassButton2.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.GlassButton2.BaseStrokeColor = System.Drawing.Color.Black
        Me.GlassButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton2.FlatAppearance.BorderSize = 0
        Me.GlassButton2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassButton2.Image = My.Resources.Resources._24x24_GoN
        Me.GlassButton2.ImageSize = New System.Drawing.Size(24, 24)
        Me.GlassButton2.Location = New System.Drawing.Point(1, 1)
        Me.GlassButton2.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton2.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.GlassButton2.Name = "GlassButton2"
        Me.GlassButton2.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.GlassButton2.OnStrokeColor = System.Drawing.Color.Black
        Me.GlassButton2.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton2.PressStrokeColor = System.Drawing.Color.Black
        Me.GlassButton2.Radius = 2
        Me.GlassButton2.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.GlassButton2.Size = New System.Drawing.Size(28, 53)
        Me.GlassButton2.TabIndex = 1
        Me.GlassButton2.UseVisualStyleBackColor = False
        '
        'DPrevMonth
        '
        Me.DPrevMonth.BackColor = System.Drawing.Color.Transparent
        Me.DPrevMonth.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DPrevMonth.BaseStrokeColor = System.Drawing.Color.Black
        Me.DPrevMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DPrevMonth.FlatAppearance.BorderSize = 0
        Me.DPrevMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DPrevMonth.ImageSize = New System.Drawing.Size(24, 24)
        Me.DPrevMonth.Location = New System.Drawing.Point(1, 1)
        Me.DPrevMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DPrevMonth.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DPrevMonth.Name = "DPrevMonth"
        Me.DPrevMonth.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.DPrevMonth.OnStrokeColor = System.Drawing.Color.Black
        Me.DPrevMonth.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DPrevMonth.PressStrokeColor = System.Drawing.Color.Black
        Me.DPrevMonth.Radius = 2
        Me.DPrevMonth.Size = New System.Drawing.Size(1, 292)
        Me.DPrevMonth.TabIndex = 1
        Me.DPrevMonth.UseVisualStyleBackColor = False
        Me.DPrevMonth.Visible = False
        '
        'DNextMonth
        '
        Me.DNextMonth.BackColor = System.Drawing.Color.Transparent
        Me.DNextMonth.BaseColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.DNextMonth.BaseStrokeColor = System.Drawing.Color.Black
        Me.DNextMonth.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DNextMonth.FlatAppearance.BorderSize = 0
        Me.DNextMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DNextMonth.ImageSize = New System.Drawing.Size(24, 24)
        Me.DNextMonth.Location = New System.Drawing.Point(525, 1)
        Me.DNextMonth.Margin = New System.Windows.Forms.Padding(1)
        Me.DNextMonth.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.DNextMonth.Name = "DNextMonth"
        Me.DNextMonth.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.DNextMonth.OnStrokeColor = System.Drawing.Color.Black
        Me.DNextMonth.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DNextMonth.PressStrokeColor = System.Drawing.Color.Black
        Me.DNextMonth.Radius = 2
        Me.DNextMonth.Size = New System.Drawing.Size(1, 292)
        Me.DNextMonth.TabIndex = 2
        Me.DNextMonth.UseVisualStyleBackColor = False
        Me.DNextMonth.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnToday, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(524, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1, 294)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.GlassButton4, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GlassButton3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnT, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1, 50)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'GlassButton4
        '
        Me.GlassButton4.BackColor = System.Drawing.Color.Transparent
        Me.GlassButton4.BaseColor = System.Drawing.Color.LightGray
        Me.GlassButton4.BaseStrokeColor = System.Drawing.Color.Black
        Me.GlassButton4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton4.FlatAppearance.BorderSize = 0
        Me.GlassButton4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassButton4.Image = My.Resources.Resources._24x24_Go
        Me.GlassButton4.ImageSize = New System.Drawing.Size(24, 24)
        Me.GlassButton4.Location = New System.Drawing.Point(-28, 1)
        Me.GlassButton4.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton4.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.GlassButton4.MinimumSize = New System.Drawing.Size(10, 10)
        Me.GlassButton4.Name = "GlassButton4"
        Me.GlassButton4.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.GlassButton4.OnStrokeColor = System.Drawing.Color.Black
        Me.GlassButton4.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton4.PressStrokeColor = System.Drawing.Color.Black
        Me.GlassButton4.Radius = 2
        Me.GlassButton4.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.GlassButton4.Size = New System.Drawing.Size(28, 48)
        Me.GlassButton4.TabIndex = 3
        Me.GlassButton4.UseVisualStyleBackColor = False
        '
        'GlassButton3
        '
        Me.GlassButton3.BackColor = System.Drawing.Color.Transparent
        Me.GlassButton3.BaseColor = System.Drawing.Color.LightGray
        Me.GlassButton3.BaseStrokeColor = System.Drawing.Color.Black
        Me.GlassButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GlassButton3.FlatAppearance.BorderSize = 0
        Me.GlassButton3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GlassButton3.Image = My.Resources.Resources._24x24_GoN
        Me.GlassButton3.ImageSize = New System.Drawing.Size(24, 24)
        Me.GlassButton3.Location = New System.Drawing.Point(1, 1)
        Me.GlassButton3.Margin = New System.Windows.Forms.Padding(1)
        Me.GlassButton3.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.GlassButton3.MinimumSize = New System.Drawing.Size(10, 10)
        Me.GlassButton3.Name = "GlassButton3"
        Me.GlassButton3.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.GlassButton3.OnStrokeColor = System.Drawing.Color.Black
        Me.GlassButton3.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.GlassButton3.PressStrokeColor = System.Drawing.Color.Black
        Me.GlassButton3.Radius = 2
        Me.GlassButton3.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.GlassButton3.Size = New System.Drawing.Size(28, 48)
        Me.GlassButton3.TabIndex = 2
        Me.GlassButton3.UseVisualStyleBackColor = False
        '
        'btnT
        '
        Me.btnT.BackColor = System.Drawing.Color.Transparent
        Me.btnT.BaseColor = System.Drawing.Color.LightGray
        Me.btnT.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnT.FlatAppearance.BorderSize = 0
        Me.btnT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnT.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnT.Location = New System.Drawing.Point(31, 1)
        Me.btnT.Margin = New System.Windows.Forms.Padding(1)
        Me.btnT.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnT.MinimumSize = New System.Drawing.Size(10, 10)
        Me.btnT.Name = "btnT"
        Me.btnT.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.btnT.OnStrokeColor = System.Drawing.Color.Black
        Me.btnT.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnT.PressStrokeColor = System.Drawing.Color.Black
        Me.btnT.Radius = 2
        Me.btnT.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnT.Size = New System.Drawing.Size(10, 48)
        Me.btnT.TabIndex = 1
        Me.btnT.Text = "Year"
        Me.btnT.UseVisualStyleBackColor = False
        '
        'btnToday
        '
        Me.btnToday.BackColor = System.Drawing.Color.Transparent
        Me.btnToday.BaseColor = System.Drawing.Color.LightGray
        Me.btnToday.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnToday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnToday.FlatAppearance.BorderSize = 0
        Me.btnToday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnToday.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnToday.Location = New System.Drawing.Point(1, 245)
        Me.btnToday.Margin = New System.Windows.Forms.Padding(1)
        Me.btnToday.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnToday.MinimumSize = New System.Drawing.Size(10, 10)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.btnToday.OnStrokeColor = System.Drawing.Color.Black
        Me.btnToday.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnToday.PressStrokeColor = System.Drawing.Color.Black
        Me.btnToday.Radius = 2
        Me.btnToday.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnToday.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnToday.Size = New System.Drawing.Size(10, 48)
        Me.btnToday.TabIndex = 3
        Me.btnToday.Text = "Today"
        Me.btnToday.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel2.Controls.Add(Me.M12, 2, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.M11, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.M10, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.M9, 2, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.M8, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.M7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.M6, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.M5, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.M4, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.M3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.M2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.M1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.GrowStyle = System.Windows.Forms.TableLayoutPanelGrowStyle.FixedSize
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 50)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1, 194)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'M12
        '
        Me.M12.BackColor = System.Drawing.Color.Transparent
        Me.M12.BaseColor = System.Drawing.Color.LightGray
        Me.M12.BaseStrokeColor = System.Drawing.Color.Black
        Me.M12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M12.FlatAppearance.BorderSize = 0
        Me.M12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M12.ImageSize = New System.Drawing.Size(24, 24)
        Me.M12.Location = New System.Drawing.Point(1, 145)
        Me.M12.Margin = New System.Windows.Forms.Padding(1)
        Me.M12.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M12.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M12.Name = "M12"
        Me.M12.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M12.OnStrokeColor = System.Drawing.Color.Black
        Me.M12.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M12.PressStrokeColor = System.Drawing.Color.Black
        Me.M12.Radius = 2
        Me.M12.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M12.Size = New System.Drawing.Size(10, 48)
        Me.M12.TabIndex = 12
        Me.M12.Text = "12"
        Me.M12.UseVisualStyleBackColor = False
        '
        'M11
        '
        Me.M11.BackColor = System.Drawing.Color.Transparent
        Me.M11.BaseColor = System.Drawing.Color.LightGray
        Me.M11.BaseStrokeColor = System.Drawing.Color.Black
        Me.M11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M11.FlatAppearance.BorderSize = 0
        Me.M11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M11.ImageSize = New System.Drawing.Size(24, 24)
        Me.M11.Location = New System.Drawing.Point(1, 145)
        Me.M11.Margin = New System.Windows.Forms.Padding(1)
        Me.M11.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M11.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M11.Name = "M11"
        Me.M11.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M11.OnStrokeColor = System.Drawing.Color.Black
        Me.M11.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M11.PressStrokeColor = System.Drawing.Color.Black
        Me.M11.Radius = 2
        Me.M11.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M11.Size = New System.Drawing.Size(10, 48)
        Me.M11.TabIndex = 11
        Me.M11.Text = "11"
        Me.M11.UseVisualStyleBackColor = False
        '
        'M10
        '
        Me.M10.BackColor = System.Drawing.Color.Transparent
        Me.M10.BaseColor = System.Drawing.Color.LightGray
        Me.M10.BaseStrokeColor = System.Drawing.Color.Black
        Me.M10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M10.FlatAppearance.BorderSize = 0
        Me.M10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M10.ImageSize = New System.Drawing.Size(24, 24)
        Me.M10.Location = New System.Drawing.Point(1, 145)
        Me.M10.Margin = New System.Windows.Forms.Padding(1)
        Me.M10.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M10.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M10.Name = "M10"
        Me.M10.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M10.OnStrokeColor = System.Drawing.Color.Black
        Me.M10.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M10.PressStrokeColor = System.Drawing.Color.Black
        Me.M10.Radius = 2
        Me.M10.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M10.Size = New System.Drawing.Size(10, 48)
        Me.M10.TabIndex = 10
        Me.M10.Text = "10"
        Me.M10.UseVisualStyleBackColor = False
        '
        'M9
        '
        Me.M9.BackColor = System.Drawing.Color.Transparent
        Me.M9.BaseColor = System.Drawing.Color.LightGray
        Me.M9.BaseStrokeColor = System.Drawing.Color.Black
        Me.M9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M9.FlatAppearance.BorderSize = 0
        Me.M9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M9.ImageSize = New System.Drawing.Size(24, 24)
        Me.M9.Location = New System.Drawing.Point(1, 97)
        Me.M9.Margin = New System.Windows.Forms.Padding(1)
        Me.M9.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M9.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M9.Name = "M9"
        Me.M9.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M9.OnStrokeColor = System.Drawing.Color.Black
        Me.M9.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M9.PressStrokeColor = System.Drawing.Color.Black
        Me.M9.Radius = 2
        Me.M9.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M9.Size = New System.Drawing.Size(10, 46)
        Me.M9.TabIndex = 9
        Me.M9.Text = "9"
        Me.M9.UseVisualStyleBackColor = False
        '
        'M8
        '
        Me.M8.BackColor = System.Drawing.Color.Transparent
        Me.M8.BaseColor = System.Drawing.Color.LightGray
        Me.M8.BaseStrokeColor = System.Drawing.Color.Black
        Me.M8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M8.FlatAppearance.BorderSize = 0
        Me.M8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M8.ImageSize = New System.Drawing.Size(24, 24)
        Me.M8.Location = New System.Drawing.Point(1, 97)
        Me.M8.Margin = New System.Windows.Forms.Padding(1)
        Me.M8.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M8.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M8.Name = "M8"
        Me.M8.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M8.OnStrokeColor = System.Drawing.Color.Black
        Me.M8.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M8.PressStrokeColor = System.Drawing.Color.Black
        Me.M8.Radius = 2
        Me.M8.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M8.Size = New System.Drawing.Size(10, 46)
        Me.M8.TabIndex = 8
        Me.M8.Text = "8"
        Me.M8.UseVisualStyleBackColor = False
        '
        'M7
        '
        Me.M7.BackColor = System.Drawing.Color.Transparent
        Me.M7.BaseColor = System.Drawing.Color.LightGray
        Me.M7.BaseStrokeColor = System.Drawing.Color.Black
        Me.M7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M7.FlatAppearance.BorderSize = 0
        Me.M7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M7.ImageSize = New System.Drawing.Size(24, 24)
        Me.M7.Location = New System.Drawing.Point(1, 97)
        Me.M7.Margin = New System.Windows.Forms.Padding(1)
        Me.M7.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M7.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M7.Name = "M7"
        Me.M7.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M7.OnStrokeColor = System.Drawing.Color.Black
        Me.M7.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M7.PressStrokeColor = System.Drawing.Color.Black
        Me.M7.Radius = 2
        Me.M7.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M7.Size = New System.Drawing.Size(10, 46)
        Me.M7.TabIndex = 7
        Me.M7.Text = "7"
        Me.M7.UseVisualStyleBackColor = False
        '
        'M6
        '
        Me.M6.BackColor = System.Drawing.Color.Transparent
        Me.M6.BaseColor = System.Drawing.Color.LightGray
        Me.M6.BaseStrokeColor = System.Drawing.Color.Black
        Me.M6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M6.FlatAppearance.BorderSize = 0
        Me.M6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M6.ImageSize = New System.Drawing.Size(24, 24)
        Me.M6.Location = New System.Drawing.Point(1, 49)
        Me.M6.Margin = New System.Windows.Forms.Padding(1)
        Me.M6.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M6.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M6.Name = "M6"
        Me.M6.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M6.OnStrokeColor = System.Drawing.Color.Black
        Me.M6.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M6.PressStrokeColor = System.Drawing.Color.Black
        Me.M6.Radius = 2
        Me.M6.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M6.Size = New System.Drawing.Size(10, 46)
        Me.M6.TabIndex = 6
        Me.M6.Text = "6"
        Me.M6.UseVisualStyleBackColor = False
        '
        'M5
        '
        Me.M5.BackColor = System.Drawing.Color.Transparent
        Me.M5.BaseColor = System.Drawing.Color.LightGray
        Me.M5.BaseStrokeColor = System.Drawing.Color.Black
        Me.M5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M5.FlatAppearance.BorderSize = 0
        Me.M5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M5.ImageSize = New System.Drawing.Size(24, 24)
        Me.M5.Location = New System.Drawing.Point(1, 49)
        Me.M5.Margin = New System.Windows.Forms.Padding(1)
        Me.M5.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M5.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M5.Name = "M5"
        Me.M5.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M5.OnStrokeColor = System.Drawing.Color.Black
        Me.M5.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M5.PressStrokeColor = System.Drawing.Color.Black
        Me.M5.Radius = 2
        Me.M5.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M5.Size = New System.Drawing.Size(10, 46)
        Me.M5.TabIndex = 5
        Me.M5.Text = "5"
        Me.M5.UseVisualStyleBackColor = False
        '
        'M4
        '
        Me.M4.BackColor = System.Drawing.Color.Transparent
        Me.M4.BaseColor = System.Drawing.Color.LightGray
        Me.M4.BaseStrokeColor = System.Drawing.Color.Black
        Me.M4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M4.FlatAppearance.BorderSize = 0
        Me.M4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M4.ImageSize = New System.Drawing.Size(24, 24)
        Me.M4.Location = New System.Drawing.Point(1, 49)
        Me.M4.Margin = New System.Windows.Forms.Padding(1)
        Me.M4.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M4.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M4.Name = "M4"
        Me.M4.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M4.OnStrokeColor = System.Drawing.Color.Black
        Me.M4.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M4.PressStrokeColor = System.Drawing.Color.Black
        Me.M4.Radius = 2
        Me.M4.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M4.Size = New System.Drawing.Size(10, 46)
        Me.M4.TabIndex = 4
        Me.M4.Text = "4"
        Me.M4.UseVisualStyleBackColor = False
        '
        'M3
        '
        Me.M3.BackColor = System.Drawing.Color.Transparent
        Me.M3.BaseColor = System.Drawing.Color.LightGray
        Me.M3.BaseStrokeColor = System.Drawing.Color.Black
        Me.M3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M3.FlatAppearance.BorderSize = 0
        Me.M3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M3.ImageSize = New System.Drawing.Size(24, 24)
        Me.M3.Location = New System.Drawing.Point(1, 1)
        Me.M3.Margin = New System.Windows.Forms.Padding(1)
        Me.M3.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M3.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M3.Name = "M3"
        Me.M3.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M3.OnStrokeColor = System.Drawing.Color.Black
        Me.M3.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M3.PressStrokeColor = System.Drawing.Color.Black
        Me.M3.Radius = 2
        Me.M3.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M3.Size = New System.Drawing.Size(10, 46)
        Me.M3.TabIndex = 3
        Me.M3.Text = "3"
        Me.M3.UseVisualStyleBackColor = False
        '
        'M2
        '
        Me.M2.BackColor = System.Drawing.Color.Transparent
        Me.M2.BaseColor = System.Drawing.Color.LightGray
        Me.M2.BaseStrokeColor = System.Drawing.Color.Black
        Me.M2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M2.FlatAppearance.BorderSize = 0
        Me.M2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M2.ImageSize = New System.Drawing.Size(24, 24)
        Me.M2.Location = New System.Drawing.Point(1, 1)
        Me.M2.Margin = New System.Windows.Forms.Padding(1)
        Me.M2.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M2.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M2.Name = "M2"
        Me.M2.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M2.OnStrokeColor = System.Drawing.Color.Black
        Me.M2.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M2.PressStrokeColor = System.Drawing.Color.Black
        Me.M2.Radius = 2
        Me.M2.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M2.Size = New System.Drawing.Size(10, 46)
        Me.M2.TabIndex = 2
        Me.M2.Text = "2"
        Me.M2.UseVisualStyleBackColor = False
        '
        'M1
        '
        Me.M1.BackColor = System.Drawing.Color.Transparent
        Me.M1.BaseColor = System.Drawing.Color.LightGray
        Me.M1.BaseStrokeColor = System.Drawing.Color.Black
        Me.M1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.M1.FlatAppearance.BorderSize = 0
        Me.M1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.M1.ImageSize = New System.Drawing.Size(24, 24)
        Me.M1.Location = New System.Drawing.Point(1, 1)
        Me.M1.Margin = New System.Windows.Forms.Padding(1)
        Me.M1.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.M1.MinimumSize = New System.Drawing.Size(10, 10)
        Me.M1.Name = "M1"
        Me.M1.OnColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(214, Byte), Integer), CType(CType(78, Byte), Integer))
        Me.M1.OnStrokeColor = System.Drawing.Color.Black
        Me.M1.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.M1.PressStrokeColor = System.Drawing.Color.Black
        Me.M1.Radius = 2
        Me.M1.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.M1.Size = New System.Drawing.Size(10, 46)
        Me.M1.TabIndex = 1
        Me.M1.Text = "1"
        Me.M1.UseVisualStyleBackColor = False
        '
        'tblConversions
        '
        Me.tblConversions.ColumnCount = 4
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblConversions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.tblConversions.Controls.Add(Me.btnSelected, 0, 0)
        Me.tblConversions.Controls.Add(Me.btnGreg, 1, 0)
        Me.tblConversions.Controls.Add(Me.btnHijri, 2, 0)
        Me.tblConversions.Controls.Add(Me.btnJalali, 3, 0)
        Me.tblConversions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tblConversions.Location = New System.Drawing.Point(0, 294)
        Me.tblConversions.Margin = New System.Windows.Forms.Padding(0)
        Me.tblConversions.Name = "tblConversions"
        Me.tblConversions.RowCount = 1
        Me.tblConversions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tblConversions.Size = New System.Drawing.Size(524, 50)
        Me.tblConversions.TabIndex = 1
        '
        'btnSelected
        '
        Me.btnSelected.BackColor = System.Drawing.Color.Transparent
        Me.btnSelected.BaseColor = System.Drawing.Color.White
        Me.btnSelected.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSelected.Enabled = False
        Me.btnSelected.FlatAppearance.BorderSize = 0
        Me.btnSelected.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSelected.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSelected.Location = New System.Drawing.Point(1, 1)
        Me.btnSelected.Margin = New System.Windows.Forms.Padding(1)
        Me.btnSelected.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnSelected.Name = "btnSelected"
        Me.btnSelected.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnSelected.OnStrokeColor = System.Drawing.Color.Black
        Me.btnSelected.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSelected.PressStrokeColor = System.Drawing.Color.Black
        Me.btnSelected.Radius = 2
        Me.btnSelected.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnSelected.Size = New System.Drawing.Size(98, 48)
        Me.btnSelected.TabIndex = 1
        Me.btnSelected.UseVisualStyleBackColor = False
        '
        'btnGreg
        '
        Me.btnGreg.BackColor = System.Drawing.Color.Transparent
        Me.btnGreg.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.btnGreg.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnGreg.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGreg.FlatAppearance.BorderSize = 0
        Me.btnGreg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGreg.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGreg.Location = New System.Drawing.Point(101, 1)
        Me.btnGreg.Margin = New System.Windows.Forms.Padding(1)
        Me.btnGreg.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnGreg.Name = "btnGreg"
        Me.btnGreg.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnGreg.OnStrokeColor = System.Drawing.Color.Black
        Me.btnGreg.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnGreg.PressStrokeColor = System.Drawing.Color.Black
        Me.btnGreg.Radius = 2
        Me.btnGreg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGreg.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnGreg.Size = New System.Drawing.Size(139, 48)
        Me.btnGreg.TabIndex = 0
        Me.btnGreg.Text = "Gregorian"
        Me.btnGreg.UseVisualStyleBackColor = False
        '
        'btnHijri
        '
        Me.btnHijri.BackColor = System.Drawing.Color.Transparent
        Me.btnHijri.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.btnHijri.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnHijri.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnHijri.FlatAppearance.BorderSize = 0
        Me.btnHijri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHijri.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnHijri.Location = New System.Drawing.Point(242, 1)
        Me.btnHijri.Margin = New System.Windows.Forms.Padding(1)
        Me.btnHijri.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnHijri.Name = "btnHijri"
        Me.btnHijri.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnHijri.OnStrokeColor = System.Drawing.Color.Black
        Me.btnHijri.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnHijri.PressStrokeColor = System.Drawing.Color.Black
        Me.btnHijri.Radius = 2
        Me.btnHijri.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnHijri.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnHijri.Size = New System.Drawing.Size(139, 48)
        Me.btnHijri.TabIndex = 0
        Me.btnHijri.Text = "Hijri"
        Me.btnHijri.UseVisualStyleBackColor = False
        '
        'btnJalali
        '
        Me.btnJalali.BackColor = System.Drawing.Color.Transparent
        Me.btnJalali.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.btnJalali.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnJalali.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnJalali.FlatAppearance.BorderSize = 0
        Me.btnJalali.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJalali.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnJalali.Location = New System.Drawing.Point(383, 1)
        Me.btnJalali.Margin = New System.Windows.Forms.Padding(1)
        Me.btnJalali.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnJalali.Name = "btnJalali"
        Me.btnJalali.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnJalali.OnStrokeColor = System.Drawing.Color.Black
        Me.btnJalali.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJalali.PressStrokeColor = System.Drawing.Color.Black
        Me.btnJalali.Radius = 2
        Me.btnJalali.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnJalali.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnJalali.Size = New System.Drawing.Size(140, 48)
        Me.btnJalali.TabIndex = 0
        Me.btnJalali.Text = "Jalali"
        Me.btnJalali.UseVisualStyleBackColor = False
        '
        'btnEvents
        '
        Me.btnEvents.BackColor = System.Drawing.Color.Transparent
        Me.btnEvents.BaseColor = System.Drawing.Color.WhiteSmoke
        Me.btnEvents.BaseStrokeColor = System.Drawing.Color.Black
        Me.btnEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEvents.FlatAppearance.BorderSize = 0
        Me.btnEvents.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEvents.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnEvents.Location = New System.Drawing.Point(1, 345)
        Me.btnEvents.Margin = New System.Windows.Forms.Padding(1)
        Me.btnEvents.MenuListPosition = New System.Drawing.Point(0, 0)
        Me.btnEvents.Name = "btnEvents"
        Me.btnEvents.OnColor = System.Drawing.Color.FromArgb(CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.btnEvents.OnStrokeColor = System.Drawing.Color.Black
        Me.btnEvents.PressColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEvents.PressStrokeColor = System.Drawing.Color.Black
        Me.btnEvents.Radius = 2
        Me.btnEvents.ShowBase = CALRIVIO.Date.GlassButton.MB_ShowBase.Yes
        Me.btnEvents.Size = New System.Drawing.Size(522, 48)
        Me.btnEvents.TabIndex = 0
        Me.btnEvents.Text = "Events"
        Me.btnEvents.UseVisualStyleBackColor = False
        '
        'MonthViewCAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.tblMain)
        Me.Name = "MonthViewCAL"
        Me.Size = New System.Drawing.Size(524, 394)
        Me.tblMain.ResumeLayout(False)
        Me.tblViewer.ResumeLayout(False)
        Me.tblCalendar.ResumeLayout(False)
        Me.tblDays.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.tblToday.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.tblConversions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region


End Class
