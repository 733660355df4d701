<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInsulin
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInsulin))
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.sgc_Insulin = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.sgc_Insulin_input = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.GridCell1 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell2 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell3 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell4 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell5 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell6 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell7 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell8 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell9 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell10 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell11 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell12 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell13 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell14 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell15 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell16 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell17 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell18 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell19 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell20 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell21 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell22 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell23 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell24 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell25 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell26 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell27 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell28 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell29 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell30 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell31 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell32 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell33 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell34 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell35 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell36 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell37 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell38 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell39 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell40 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell41 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell42 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell43 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell44 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell45 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell46 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell47 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell48 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell49 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell50 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell51 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell52 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell53 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell54 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell55 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell56 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell57 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell58 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell59 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell60 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell61 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell62 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell63 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.GridCell64 = New DevComponents.DotNetBar.SuperGrid.GridCell()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_sTime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.sgc_Insulin_list = New DevComponents.DotNetBar.SuperGrid.SuperGridControl()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mCanel = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.PanelEx3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.dt_sTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.sgc_Insulin)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx3.Location = New System.Drawing.Point(309, 387)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(955, 475)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 8
        '
        'sgc_Insulin
        '
        Me.sgc_Insulin.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sgc_Insulin.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.sgc_Insulin.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.sgc_Insulin.Location = New System.Drawing.Point(6, 7)
        Me.sgc_Insulin.Name = "sgc_Insulin"
        Me.sgc_Insulin.Size = New System.Drawing.Size(943, 461)
        Me.sgc_Insulin.TabIndex = 0
        Me.sgc_Insulin.Text = "SuperGridControl2"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(361, 310)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'sgc_Insulin_input
        '
        Me.sgc_Insulin_input.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.sgc_Insulin_input.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.sgc_Insulin_input.Location = New System.Drawing.Point(5, 5)
        Me.sgc_Insulin_input.Name = "sgc_Insulin_input"
        Me.sgc_Insulin_input.Size = New System.Drawing.Size(569, 309)
        Me.sgc_Insulin_input.TabIndex = 1
        Me.sgc_Insulin_input.Text = "SuperGridControl3"
        '
        'GridCell1
        '
        Me.GridCell1.Value = "false"
        '
        'GridCell4
        '
        Me.GridCell4.Value = "새벽"
        '
        'GridCell9
        '
        Me.GridCell9.Value = False
        '
        'GridCell12
        '
        Me.GridCell12.Value = "아침식전"
        '
        'GridCell17
        '
        Me.GridCell17.Value = False
        '
        'GridCell20
        '
        Me.GridCell20.Value = "아침식후"
        '
        'GridCell25
        '
        Me.GridCell25.Value = False
        '
        'GridCell28
        '
        Me.GridCell28.Value = "점심식전"
        '
        'GridCell33
        '
        Me.GridCell33.Value = False
        '
        'GridCell36
        '
        Me.GridCell36.Value = "점심식후"
        '
        'GridCell41
        '
        Me.GridCell41.Value = False
        '
        'GridCell44
        '
        Me.GridCell44.Value = "저녁식전"
        '
        'GridCell49
        '
        Me.GridCell49.Value = False
        '
        'GridCell52
        '
        Me.GridCell52.Value = "저녁식후"
        '
        'GridCell57
        '
        Me.GridCell57.Value = False
        '
        'GridCell60
        '
        Me.GridCell60.Value = "취침전"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.com_bydong2)
        Me.PanelEx1.Controls.Add(Me.com_saup)
        Me.PanelEx1.Controls.Add(Me.lab_saup)
        Me.PanelEx1.Controls.Add(Me.com_bydong)
        Me.PanelEx1.Controls.Add(Me.dt_sTime)
        Me.PanelEx1.Controls.Add(Me.dt_sYmd)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 34)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1264, 33)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 123
        '
        'com_saup
        '
        Me.com_saup.DisplayMember = "text"
        Me.com_saup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_saup.DropDownHeight = 150
        Me.com_saup.DropDownWidth = 150
        Me.com_saup.FormattingEnabled = True
        Me.com_saup.IntegralHeight = False
        Me.com_saup.ItemHeight = 16
        Me.com_saup.Location = New System.Drawing.Point(1160, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 82
        '
        'lab_saup
        '
        Me.lab_saup.AutoSize = True
        '
        '
        '
        Me.lab_saup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_saup.FontBold = True
        Me.lab_saup.ForeColor = System.Drawing.Color.Black
        Me.lab_saup.Location = New System.Drawing.Point(1095, 6)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 81
        Me.lab_saup.Text = "사업자"
        '
        'com_bydong
        '
        Me.com_bydong.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.DropDownHeight = 150
        Me.com_bydong.DropDownWidth = 150
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Location = New System.Drawing.Point(54, 5)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(100, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 64
        '
        'dt_sTime
        '
        '
        '
        '
        Me.dt_sTime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sTime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sTime.ButtonDropDown.Visible = True
        Me.dt_sTime.Format = DevComponents.Editors.eDateTimePickerFormat.Time
        Me.dt_sTime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_sTime.IsPopupCalendarOpen = False
        Me.dt_sTime.Location = New System.Drawing.Point(430, 5)
        '
        '
        '
        Me.dt_sTime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sTime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sTime.MonthCalendar.ClearButtonVisible = True
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sTime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sTime.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.dt_sTime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sTime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sTime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sTime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sTime.MonthCalendar.TodayButtonVisible = True
        Me.dt_sTime.MonthCalendar.Visible = False
        Me.dt_sTime.Name = "dt_sTime"
        Me.dt_sTime.Size = New System.Drawing.Size(113, 21)
        Me.dt_sTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sTime.TabIndex = 62
        Me.dt_sTime.Value = New Date(2018, 5, 11, 14, 4, 19, 0)
        '
        'dt_sYmd
        '
        '
        '
        '
        Me.dt_sYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sYmd.ButtonDropDown.Visible = True
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(306, 5)
        '
        '
        '
        Me.dt_sYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_sYmd.Name = "dt_sYmd"
        Me.dt_sYmd.Size = New System.Drawing.Size(125, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 62
        Me.dt_sYmd.Value = New Date(2018, 5, 11, 14, 3, 54, 0)
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        '
        '
        '
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(247, 9)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "일자"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(5, 9)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 60
        Me.LabelX1.Text = "병동"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.sgc_Insulin_list)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx2.Location = New System.Drawing.Point(0, 67)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(309, 795)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 127
        Me.PanelEx2.Text = "PanelEx2"
        '
        'sgc_Insulin_list
        '
        Me.sgc_Insulin_list.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sgc_Insulin_list.FilterExprColors.SysFunction = System.Drawing.Color.DarkRed
        Me.sgc_Insulin_list.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.sgc_Insulin_list.Location = New System.Drawing.Point(5, 5)
        Me.sgc_Insulin_list.Name = "sgc_Insulin_list"
        Me.sgc_Insulin_list.Size = New System.Drawing.Size(298, 785)
        Me.sgc_Insulin_list.TabIndex = 0
        Me.sgc_Insulin_list.Text = "SuperGridControl1"
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Bar1.IsMaximized = False
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_mSearch, Me.btn_mSave, Me.btn_mCanel, Me.btn_mPrint, Me.btn_mExit})
        Me.Bar1.Location = New System.Drawing.Point(0, 0)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(1264, 34)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 134
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.BeginGroup = True
        Me.btn_mSearch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_mSearch.ImagePaddingHorizontal = 20
        Me.btn_mSearch.ImagePaddingVertical = 15
        Me.btn_mSearch.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mSave
        '
        Me.btn_mSave.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_mSave.ImagePaddingHorizontal = 20
        Me.btn_mSave.ImagePaddingVertical = 15
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.Text = "저장"
        '
        'btn_mCanel
        '
        Me.btn_mCanel.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_mCanel.ImagePaddingHorizontal = 20
        Me.btn_mCanel.ImagePaddingVertical = 15
        Me.btn_mCanel.Name = "btn_mCanel"
        Me.btn_mCanel.Symbol = ChrW(&HF01E)
        Me.btn_mCanel.SymbolSize = 15.0!
        Me.btn_mCanel.Text = "취소"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_mPrint.ImagePaddingHorizontal = 20
        Me.btn_mPrint.ImagePaddingVertical = 15
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mExit
        '
        Me.btn_mExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn_mExit.ImagePaddingHorizontal = 20
        Me.btn_mExit.ImagePaddingVertical = 15
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.Red
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.Text = "종료"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.PanelEx5)
        Me.PanelEx4.Controls.Add(Me.PanelEx6)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(309, 67)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(955, 320)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 3
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.sgc_Insulin_input)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(580, 320)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 0
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.PictureBox1)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelEx6.Location = New System.Drawing.Point(580, 0)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(375, 320)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 4
        '
        'com_bydong2
        '
        Me.com_bydong2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong2.DropDownHeight = 150
        Me.com_bydong2.DropDownWidth = 150
        Me.com_bydong2.FormattingEnabled = True
        Me.com_bydong2.IntegralHeight = False
        Me.com_bydong2.ItemHeight = 16
        Me.com_bydong2.Location = New System.Drawing.Point(155, 5)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(100, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 83
        '
        'frmInsulin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 862)
        Me.Controls.Add(Me.PanelEx3)
        Me.Controls.Add(Me.PanelEx4)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frmInsulin"
        Me.Text = "frmBatchInsulin"
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.dt_sTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sgc_Insulin_input As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents sgc_Insulin As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dt_sTime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sgc_Insulin_list As DevComponents.DotNetBar.SuperGrid.SuperGridControl
    Friend WithEvents GridCell1 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell2 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell3 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell4 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell5 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell6 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell7 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell8 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell9 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell10 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell11 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell12 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell13 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell14 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell15 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell16 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell17 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell18 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell19 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell20 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell21 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell22 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell23 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell24 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell25 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell26 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell27 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell28 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell29 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell30 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell31 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell32 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell33 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell34 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell35 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell36 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell37 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell38 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell39 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell40 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell41 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell42 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell43 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell44 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell45 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell46 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell47 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell48 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell49 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell50 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell51 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell52 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell53 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell54 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell55 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell56 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell57 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell58 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell59 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell60 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell61 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell62 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell63 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents GridCell64 As DevComponents.DotNetBar.SuperGrid.GridCell
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mCanel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
