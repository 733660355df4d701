<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchNursingRecord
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
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchNursingRecord))
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.com_group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_STime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.com_hTime = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_NurseShift = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.pop_sMenu = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_sRecordAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_sRecordDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.spr_RecordList = New FarPoint.Win.Spread.FpSpread()
        Me.spr_RecordList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlList = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx4.SuspendLayout()
        CType(Me.dt_STime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_RecordList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_RecordList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlList.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.com_bydong2)
        Me.PanelEx4.Controls.Add(Me.com_group)
        Me.PanelEx4.Controls.Add(Me.dt_STime)
        Me.PanelEx4.Controls.Add(Me.com_hTime)
        Me.PanelEx4.Controls.Add(Me.com_NurseShift)
        Me.PanelEx4.Controls.Add(Me.dt_sYmd)
        Me.PanelEx4.Controls.Add(Me.GroupPanel1)
        Me.PanelEx4.Controls.Add(Me.com_jinchal)
        Me.PanelEx4.Controls.Add(Me.LabelX2)
        Me.PanelEx4.Controls.Add(Me.LabelX5)
        Me.PanelEx4.Controls.Add(Me.LabelX4)
        Me.PanelEx4.Controls.Add(Me.LabelX9)
        Me.PanelEx4.Controls.Add(Me.com_bydong)
        Me.PanelEx4.Controls.Add(Me.LabelX8)
        Me.PanelEx4.Controls.Add(Me.LabelX3)
        Me.PanelEx4.Controls.Add(Me.LabelX7)
        Me.PanelEx4.Controls.Add(Me.LabelX1)
        Me.PanelEx4.Controls.Add(Me.com_saup)
        Me.PanelEx4.Controls.Add(Me.lab_saup)
        Me.PanelEx4.Controls.Add(Me.btn_mSearch)
        Me.PanelEx4.Controls.Add(Me.btn_mExit)
        Me.PanelEx4.Controls.Add(Me.btn_mCancel)
        Me.PanelEx4.Controls.Add(Me.btn_mSave)
        Me.PanelEx4.Controls.Add(Me.btn_mDelete)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1280, 78)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 105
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
        Me.com_bydong2.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.com_bydong2.Location = New System.Drawing.Point(324, 27)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(83, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 90
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "ComboItem1"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "ComboItem2"
        '
        'com_group
        '
        Me.com_group.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_group.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_group.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_group.DropDownHeight = 200
        Me.com_group.DropDownWidth = 150
        Me.com_group.FormattingEnabled = True
        Me.com_group.IntegralHeight = False
        Me.com_group.ItemHeight = 16
        Me.com_group.Location = New System.Drawing.Point(542, 27)
        Me.com_group.Name = "com_group"
        Me.com_group.Size = New System.Drawing.Size(107, 22)
        Me.com_group.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_group.TabIndex = 89
        '
        'dt_STime
        '
        Me.dt_STime.AutoAdvance = True
        Me.dt_STime.AutoSelectDate = True
        '
        '
        '
        Me.dt_STime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_STime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_STime.CustomFormat = "HH:mm"
        Me.dt_STime.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dt_STime.IsPopupCalendarOpen = False
        Me.dt_STime.Location = New System.Drawing.Point(240, 50)
        '
        '
        '
        '
        '
        '
        Me.dt_STime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_STime.MonthCalendar.ClearButtonVisible = True
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_STime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STime.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.dt_STime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_STime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_STime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_STime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_STime.MonthCalendar.TodayButtonVisible = True
        Me.dt_STime.Name = "dt_STime"
        Me.dt_STime.Size = New System.Drawing.Size(62, 21)
        Me.dt_STime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_STime.TabIndex = 88
        Me.dt_STime.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time12H
        Me.dt_STime.Value = New Date(2017, 8, 24, 11, 4, 12, 0)
        '
        'com_hTime
        '
        Me.com_hTime.DisplayMember = "Text"
        Me.com_hTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_hTime.FormattingEnabled = True
        Me.com_hTime.ItemHeight = 15
        Me.com_hTime.Location = New System.Drawing.Point(737, 50)
        Me.com_hTime.Name = "com_hTime"
        Me.com_hTime.Size = New System.Drawing.Size(85, 21)
        Me.com_hTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_hTime.TabIndex = 87
        '
        'com_NurseShift
        '
        Me.com_NurseShift.DisplayMember = "Text"
        Me.com_NurseShift.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_NurseShift.FormattingEnabled = True
        Me.com_NurseShift.ItemHeight = 15
        Me.com_NurseShift.Location = New System.Drawing.Point(542, 50)
        Me.com_NurseShift.Name = "com_NurseShift"
        Me.com_NurseShift.Size = New System.Drawing.Size(107, 21)
        Me.com_NurseShift.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_NurseShift.TabIndex = 87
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
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(65, 27)
        '
        '
        '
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
        Me.dt_sYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 86
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(1059, 52)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(216, 24)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel1.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderBottomWidth = 1
        Me.GroupPanel1.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel1.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderLeftWidth = 1
        Me.GroupPanel1.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderRightWidth = 1
        Me.GroupPanel1.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel1.Style.BorderTopWidth = 1
        Me.GroupPanel1.Style.CornerDiameter = 4
        Me.GroupPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '
        '
        '
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 85
        '
        'rb_sort3
        '
        Me.rb_sort3.AutoSize = True
        '
        '
        '
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(128, -1)
        Me.rb_sort3.Name = "rb_sort3"
        Me.rb_sort3.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort3.TabIndex = 65
        Me.rb_sort3.Text = "수진자명"
        '
        'rb_sort1
        '
        Me.rb_sort1.AutoSize = True
        '
        '
        '
        Me.rb_sort1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort1.Checked = True
        Me.rb_sort1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_sort1.CheckValue = "Y"
        Me.rb_sort1.Location = New System.Drawing.Point(3, -1)
        Me.rb_sort1.Name = "rb_sort1"
        Me.rb_sort1.Size = New System.Drawing.Size(51, 18)
        Me.rb_sort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort1.TabIndex = 65
        Me.rb_sort1.Text = "병동"
        '
        'rb_sort2
        '
        Me.rb_sort2.AutoSize = True
        '
        '
        '
        Me.rb_sort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort2.Location = New System.Drawing.Point(55, -1)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        '
        'com_jinchal
        '
        Me.com_jinchal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_jinchal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.DropDownWidth = 150
        Me.com_jinchal.FormattingEnabled = True
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(737, 27)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(85, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 83
        '
        'LabelX2
        '
        Me.LabelX2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(999, 55)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(54, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 79
        Me.LabelX2.Text = "정렬"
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
        Me.LabelX5.Location = New System.Drawing.Point(5, 30)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 80
        Me.LabelX5.Text = "날짜"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(659, 31)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 81
        Me.LabelX4.Text = "진료실"
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        '
        '
        '
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(661, 52)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(79, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 82
        Me.LabelX9.Text = "과거내역"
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
        Me.com_bydong.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.com_bydong.Location = New System.Drawing.Point(240, 27)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(83, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 84
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "ComboItem1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "ComboItem2"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(466, 52)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(54, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 82
        Me.LabelX8.Text = "근무"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        '
        '
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(466, 31)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(79, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 82
        Me.LabelX3.Text = "환자그룹"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.FontBold = True
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(189, 52)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(54, 18)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 82
        Me.LabelX7.Text = "시간"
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
        Me.LabelX1.Location = New System.Drawing.Point(189, 31)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 82
        Me.LabelX1.Text = "병동"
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
        Me.com_saup.Location = New System.Drawing.Point(65, 4)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 78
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
        Me.lab_saup.Location = New System.Drawing.Point(5, 6)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 77
        Me.lab_saup.Text = "사업자"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.Location = New System.Drawing.Point(896, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 31)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 48
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.Location = New System.Drawing.Point(1200, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(75, 31)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 50
        Me.btn_mExit.Text = "종료"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.Location = New System.Drawing.Point(1124, 5)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mCancel.Size = New System.Drawing.Size(75, 31)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 49
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.Location = New System.Drawing.Point(972, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSave.Size = New System.Drawing.Size(75, 31)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 49
        Me.btn_mSave.Text = "저장"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mDelete.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mDelete.Location = New System.Drawing.Point(1048, 5)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mDelete.Size = New System.Drawing.Size(75, 31)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 15.0!
        Me.btn_mDelete.TabIndex = 49
        Me.btn_mDelete.Text = "삭제"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.pop_sMenu})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(32, 26)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(160, 27)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 1
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'pop_sMenu
        '
        Me.pop_sMenu.AutoExpandOnClick = True
        Me.pop_sMenu.Name = "pop_sMenu"
        Me.pop_sMenu.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_sRecordAdd, Me.btn_sRecordDelete})
        Me.pop_sMenu.Text = "ButtonItem1"
        '
        'btn_sRecordAdd
        '
        Me.btn_sRecordAdd.Name = "btn_sRecordAdd"
        Me.btn_sRecordAdd.Text = "간호기록추가"
        '
        'btn_sRecordDelete
        '
        Me.btn_sRecordDelete.Name = "btn_sRecordDelete"
        Me.btn_sRecordDelete.Text = "간호기록삭제"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.spr_RecordList)
        Me.PanelEx1.Controls.Add(Me.Splitter1)
        Me.PanelEx1.Controls.Add(Me.pnlList)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 78)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 852)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 108
        Me.PanelEx1.Text = "PanelEx1"
        '
        'spr_RecordList
        '
        Me.spr_RecordList.AccessibleDescription = "spr_RecordList, Sheet1, Row 0, Column 0, "
        Me.spr_RecordList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_RecordList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_RecordList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_RecordList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_RecordList.HorizontalScrollBar.Name = ""
        Me.spr_RecordList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_RecordList.Location = New System.Drawing.Point(325, 0)
        Me.spr_RecordList.Name = "spr_RecordList"
        Me.spr_RecordList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_RecordList_Sheet1})
        Me.spr_RecordList.Size = New System.Drawing.Size(955, 852)
        Me.spr_RecordList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_RecordList.TabIndex = 11
        '
        'spr_RecordList_Sheet1
        '
        Me.spr_RecordList_Sheet1.Reset()
        Me.spr_RecordList_Sheet1.SheetName = "Sheet1"
        Me.spr_RecordList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_RecordList_Sheet1.ColumnCount = 21
        Me.spr_RecordList_Sheet1.RowCount = 20
        Me.spr_RecordList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_RecordList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_RecordList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성/나이"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "시간"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "간호문제(진단)및 처치"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "간호활동"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "담당"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "user"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "auto"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "saup"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "ibymd"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "teymd"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "yuhyung"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "jinchal"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "bscode"
        Me.spr_RecordList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "nsdup"
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_RecordList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.spr_RecordList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(0).Label = "병실"
        Me.spr_RecordList_Sheet1.Columns.Get(0).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_RecordList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(0).Width = 65.0!
        Me.spr_RecordList_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.spr_RecordList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_RecordList_Sheet1.Columns.Get(1).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_RecordList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(1).Width = 71.0!
        Me.spr_RecordList_Sheet1.Columns.Get(2).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.spr_RecordList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(2).Label = "수진자"
        Me.spr_RecordList_Sheet1.Columns.Get(2).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.spr_RecordList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(2).Width = 62.0!
        Me.spr_RecordList_Sheet1.Columns.Get(3).BackColor = System.Drawing.Color.FromArgb(CType(CType(232, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.spr_RecordList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(3).Label = "성/나이"
        Me.spr_RecordList_Sheet1.Columns.Get(3).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(3).Tag = "성/나이"
        Me.spr_RecordList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(3).Width = 49.0!
        Me.spr_RecordList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(4).Label = "시간"
        Me.spr_RecordList_Sheet1.Columns.Get(4).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(4).Tag = "시간"
        Me.spr_RecordList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(4).Width = 54.0!
        GeneralCellType1.Multiline = True
        GeneralCellType1.WordWrap = True
        Me.spr_RecordList_Sheet1.Columns.Get(5).CellType = GeneralCellType1
        Me.spr_RecordList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_RecordList_Sheet1.Columns.Get(5).Label = "간호문제(진단)및 처치"
        Me.spr_RecordList_Sheet1.Columns.Get(5).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(5).Tag = "간호문제"
        Me.spr_RecordList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(5).Width = 294.0!
        GeneralCellType2.Multiline = True
        GeneralCellType2.WordWrap = True
        Me.spr_RecordList_Sheet1.Columns.Get(6).CellType = GeneralCellType2
        Me.spr_RecordList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_RecordList_Sheet1.Columns.Get(6).Label = "간호활동"
        Me.spr_RecordList_Sheet1.Columns.Get(6).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(6).Tag = "간호활동"
        Me.spr_RecordList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(6).Width = 294.0!
        Me.spr_RecordList_Sheet1.Columns.Get(7).CellType = TextCellType1
        Me.spr_RecordList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_RecordList_Sheet1.Columns.Get(7).Label = "담당"
        Me.spr_RecordList_Sheet1.Columns.Get(7).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(7).Tag = "담당"
        Me.spr_RecordList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.spr_RecordList_Sheet1.Columns.Get(8).CellType = TextCellType2
        Me.spr_RecordList_Sheet1.Columns.Get(8).Label = "user"
        Me.spr_RecordList_Sheet1.Columns.Get(8).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(8).Tag = "user"
        Me.spr_RecordList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(9).CellType = TextCellType3
        Me.spr_RecordList_Sheet1.Columns.Get(9).Label = "auto"
        Me.spr_RecordList_Sheet1.Columns.Get(9).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(9).Tag = "auto"
        Me.spr_RecordList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(10).CellType = TextCellType4
        Me.spr_RecordList_Sheet1.Columns.Get(10).Label = "saup"
        Me.spr_RecordList_Sheet1.Columns.Get(10).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(10).Tag = "saup"
        Me.spr_RecordList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(11).Label = "ibymd"
        Me.spr_RecordList_Sheet1.Columns.Get(11).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(11).Tag = "ibymd"
        Me.spr_RecordList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(12).Label = "teymd"
        Me.spr_RecordList_Sheet1.Columns.Get(12).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(12).Tag = "teymd"
        Me.spr_RecordList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(13).Label = "yuhyung"
        Me.spr_RecordList_Sheet1.Columns.Get(13).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(13).Tag = "yuhyung"
        Me.spr_RecordList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(14).Label = "jinchal"
        Me.spr_RecordList_Sheet1.Columns.Get(14).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(14).Tag = "jinchal"
        Me.spr_RecordList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(15).Label = "bscode"
        Me.spr_RecordList_Sheet1.Columns.Get(15).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(15).Tag = "bscode"
        Me.spr_RecordList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(16).Label = "nsdup"
        Me.spr_RecordList_Sheet1.Columns.Get(16).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(16).Tag = "nsdup"
        Me.spr_RecordList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(17).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(18).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(19).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(20).CellType = CheckBoxCellType1
        Me.spr_RecordList_Sheet1.Columns.Get(20).Locked = True
        Me.spr_RecordList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.spr_RecordList_Sheet1.Columns.Get(20).Width = 27.0!
        Me.spr_RecordList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.DefaultStyle.Locked = False
        Me.spr_RecordList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_RecordList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_RecordList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_RecordList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.spr_RecordList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_RecordList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.spr_RecordList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.spr_RecordList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_RecordList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_RecordList_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_RecordList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_RecordList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_RecordList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Splitter1
        '
        Me.Splitter1.Location = New System.Drawing.Point(322, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 852)
        Me.Splitter1.TabIndex = 10
        Me.Splitter1.TabStop = False
        '
        'pnlList
        '
        Me.pnlList.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlList.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlList.Controls.Add(Me.ContextMenuBar1)
        Me.pnlList.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(322, 852)
        Me.pnlList.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlList.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlList.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlList.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlList.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlList.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlList.Style.GradientAngle = 90
        Me.pnlList.TabIndex = 2
        Me.pnlList.Text = "PanelEx2"
        '
        'frmBatchNursingRecord
        '
        Me.ClientSize = New System.Drawing.Size(1280, 930)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx4)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 930)
        Me.Name = "frmBatchNursingRecord"
        Me.Text = "병동별 간호기록등록"
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        CType(Me.dt_STime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr_RecordList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_RecordList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlList.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rb_sort3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents com_jinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dt_STime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_hTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents com_NurseShift As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents pop_sMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_sRecordAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_sRecordDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents com_group As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents pnlList As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents spr_RecordList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_RecordList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
End Class
