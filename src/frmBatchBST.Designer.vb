<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBatchBST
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
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchBST))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_sTime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.spr_List = New FarPoint.Win.Spread.FpSpread()
        Me.spr_List_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mCanel = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dt_sTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.com_bydong2)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.com_Group)
        Me.PanelEx2.Controls.Add(Me.com_saup)
        Me.PanelEx2.Controls.Add(Me.com_bydong)
        Me.PanelEx2.Controls.Add(Me.dt_sTime)
        Me.PanelEx2.Controls.Add(Me.dt_sYmd)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.lab_saup)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 38)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1280, 33)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 119
        '
        'com_bydong2
        '
        Me.com_bydong2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong2.DropDownHeight = 150
        Me.com_bydong2.DropDownWidth = 80
        Me.com_bydong2.FormattingEnabled = True
        Me.com_bydong2.IntegralHeight = False
        Me.com_bydong2.ItemHeight = 16
        Me.com_bydong2.Location = New System.Drawing.Point(163, 4)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(98, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 66
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(844, 4)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(201, 25)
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
        Me.GroupPanel1.TabIndex = 65
        '
        'rb_sort3
        '
        Me.rb_sort3.AutoSize = True
        '
        '
        '
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(126, 0)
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
        Me.rb_sort1.Location = New System.Drawing.Point(0, 0)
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
        Me.rb_sort2.Location = New System.Drawing.Point(53, 0)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        '
        'com_Group
        '
        Me.com_Group.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_Group.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_Group.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Group.DropDownHeight = 150
        Me.com_Group.DropDownWidth = 150
        Me.com_Group.FormattingEnabled = True
        Me.com_Group.IntegralHeight = False
        Me.com_Group.ItemHeight = 16
        Me.com_Group.Location = New System.Drawing.Point(352, 4)
        Me.com_Group.Name = "com_Group"
        Me.com_Group.Size = New System.Drawing.Size(106, 22)
        Me.com_Group.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Group.TabIndex = 64
        '
        'com_saup
        '
        Me.com_saup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_saup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_saup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_saup.DropDownHeight = 150
        Me.com_saup.DropDownWidth = 80
        Me.com_saup.FormattingEnabled = True
        Me.com_saup.IntegralHeight = False
        Me.com_saup.ItemHeight = 16
        Me.com_saup.Location = New System.Drawing.Point(1174, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(98, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 64
        '
        'com_bydong
        '
        Me.com_bydong.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.DropDownHeight = 150
        Me.com_bydong.DropDownWidth = 80
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Location = New System.Drawing.Point(64, 4)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(98, 22)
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
        '
        '
        '
        Me.dt_sTime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sTime.ButtonDropDown.Visible = True
        Me.dt_sTime.CustomFormat = "HH:mm"
        Me.dt_sTime.DateTimeSelectorVisibility = DevComponents.Editors.DateTimeAdv.eDateTimeSelectorVisibility.TimeSelector
        Me.dt_sTime.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dt_sTime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dt_sTime.IsPopupCalendarOpen = False
        Me.dt_sTime.Location = New System.Drawing.Point(664, 4)
        '
        '
        '
        Me.dt_sTime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sTime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sTime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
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
        Me.dt_sTime.Size = New System.Drawing.Size(80, 21)
        Me.dt_sTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sTime.TabIndex = 62
        Me.dt_sTime.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dt_sTime.Value = New Date(2018, 5, 11, 12, 31, 6, 0)
        Me.dt_sTime.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        '
        'dt_sYmd
        '
        '
        '
        '
        Me.dt_sYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dt_sYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sYmd.ButtonDropDown.Visible = True
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(537, 4)
        '
        '
        '
        Me.dt_sYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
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
        Me.dt_sYmd.Size = New System.Drawing.Size(128, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 62
        Me.dt_sYmd.TimeSelectorTimeFormat = DevComponents.Editors.DateTimeAdv.eTimeSelectorFormat.Time24H
        Me.dt_sYmd.Value = New Date(2018, 5, 11, 12, 29, 39, 0)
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
        Me.LabelX5.Location = New System.Drawing.Point(478, 6)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "일자"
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
        Me.LabelX4.Location = New System.Drawing.Point(299, 6)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(54, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 60
        Me.LabelX4.Text = "그룹"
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
        Me.lab_saup.Location = New System.Drawing.Point(1105, 7)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 60
        Me.lab_saup.Text = "사업자"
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
        Me.LabelX3.Location = New System.Drawing.Point(788, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 60
        Me.LabelX3.Text = "정렬"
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
        Me.LabelX1.Location = New System.Drawing.Point(9, 6)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 60
        Me.LabelX1.Text = "병동"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.spr_List)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 71)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 859)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 120
        Me.PanelEx1.Text = "PanelEx1"
        '
        'spr_List
        '
        Me.spr_List.AccessibleDescription = "spr_List, Sheet1, Row 0, Column 0"
        Me.spr_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_List.EditModeReplace = True
        Me.spr_List.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_List.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_List.HorizontalScrollBar.Name = ""
        Me.spr_List.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_List.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr_List.Location = New System.Drawing.Point(0, 0)
        Me.spr_List.Name = "spr_List"
        Me.spr_List.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_List_Sheet1})
        Me.spr_List.Size = New System.Drawing.Size(1280, 859)
        Me.spr_List.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_List.TabIndex = 5
        '
        'spr_List_Sheet1
        '
        Me.spr_List_Sheet1.Reset()
        Me.spr_List_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_List_Sheet1.ColumnCount = 81
        Me.spr_List_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_List_Sheet1.RowCount = 10
        Me.spr_List_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_List_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성/나이"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "횟수"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "1회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "2회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 13).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "3회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 16).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "4회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 19).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "5회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 22).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "6회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 25).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "7회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 28).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "8회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 31).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "9회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 34).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "10회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 37).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "11회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 40).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 40).Value = "12회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 43).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 43).Value = "13회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 46).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 46).Value = "14회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 49).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 49).Value = "15회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 52).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 52).Value = "16회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 55).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 55).Value = "17회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 58).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 58).Value = "18회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 61).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 61).Value = "19회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 64).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 64).Value = "20회"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 25).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 26).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 27).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 28).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 29).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 30).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 31).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 32).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 33).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 34).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 35).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 36).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 37).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 38).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 39).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 40).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 41).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 42).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 43).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 44).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 45).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 46).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 47).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 48).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 49).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 50).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 51).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 52).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 53).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 54).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 55).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 56).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 57).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 58).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 59).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 60).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 61).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 62).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 63).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 64).Value = "시간"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 65).Value = "BST"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 66).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.ColumnHeader.Rows.Get(0).Height = 19.0!
        Me.spr_List_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(0).Locked = True
        Me.spr_List_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(0).Width = 40.0!
        Me.spr_List_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(1).Locked = True
        Me.spr_List_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_List_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(1).Width = 78.0!
        Me.spr_List_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(2).Locked = True
        Me.spr_List_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(2).Width = 98.0!
        Me.spr_List_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(3).Locked = True
        Me.spr_List_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(3).Width = 67.0!
        Me.spr_List_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(4).Locked = True
        Me.spr_List_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(4).Width = 48.0!
        Me.spr_List_Sheet1.Columns.Get(5).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        TextCellType1.MaxLength = 8
        Me.spr_List_Sheet1.Columns.Get(5).CellType = TextCellType1
        Me.spr_List_Sheet1.Columns.Get(5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(5).Tag = "BST"
        Me.spr_List_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(5).Width = 61.0!
        Me.spr_List_Sheet1.Columns.Get(6).Tag = "user"
        Me.spr_List_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(6).Visible = False
        Me.spr_List_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(7).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(7).Locked = True
        Me.spr_List_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(8).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(8).Locked = True
        Me.spr_List_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(9).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(9).Locked = True
        Me.spr_List_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(9).Visible = False
        Me.spr_List_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(10).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(10).Locked = True
        Me.spr_List_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(11).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(11).Locked = True
        Me.spr_List_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(12).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(12).Locked = True
        Me.spr_List_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(12).Visible = False
        Me.spr_List_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(13).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(13).Locked = True
        Me.spr_List_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(14).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(14).Locked = True
        Me.spr_List_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(15).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(15).Locked = True
        Me.spr_List_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(15).Visible = False
        Me.spr_List_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(16).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(16).Locked = True
        Me.spr_List_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(17).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(17).Locked = True
        Me.spr_List_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(18).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(18).Locked = True
        Me.spr_List_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(18).Visible = False
        Me.spr_List_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(19).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(19).Locked = True
        Me.spr_List_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(20).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(20).Locked = True
        Me.spr_List_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(21).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(21).Locked = True
        Me.spr_List_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(21).Visible = False
        Me.spr_List_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(22).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(22).Locked = True
        Me.spr_List_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(23).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(23).Locked = True
        Me.spr_List_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(24).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(24).Locked = True
        Me.spr_List_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(24).Visible = False
        Me.spr_List_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(25).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(25).Locked = True
        Me.spr_List_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(26).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(26).Locked = True
        Me.spr_List_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(27).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(27).Locked = True
        Me.spr_List_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(27).Visible = False
        Me.spr_List_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(28).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(28).Locked = True
        Me.spr_List_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(29).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(29).Locked = True
        Me.spr_List_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(30).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(30).Locked = True
        Me.spr_List_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(30).Visible = False
        Me.spr_List_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(31).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(31).Locked = True
        Me.spr_List_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(32).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(32).Locked = True
        Me.spr_List_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(33).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(33).Locked = True
        Me.spr_List_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(33).Visible = False
        Me.spr_List_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(34).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(34).Locked = True
        Me.spr_List_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(35).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(35).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(35).Locked = True
        Me.spr_List_Sheet1.Columns.Get(35).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(36).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(36).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(36).Visible = False
        Me.spr_List_Sheet1.Columns.Get(37).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(37).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(37).Visible = False
        Me.spr_List_Sheet1.Columns.Get(38).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(38).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(38).Visible = False
        Me.spr_List_Sheet1.Columns.Get(39).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(39).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(39).Visible = False
        Me.spr_List_Sheet1.Columns.Get(40).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(40).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(40).Visible = False
        Me.spr_List_Sheet1.Columns.Get(41).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(41).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(41).Visible = False
        Me.spr_List_Sheet1.Columns.Get(42).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(42).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(42).Visible = False
        Me.spr_List_Sheet1.Columns.Get(43).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(43).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(43).Visible = False
        Me.spr_List_Sheet1.Columns.Get(44).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(44).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(44).Visible = False
        Me.spr_List_Sheet1.Columns.Get(45).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(45).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(45).Visible = False
        Me.spr_List_Sheet1.Columns.Get(46).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(46).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(46).Visible = False
        Me.spr_List_Sheet1.Columns.Get(47).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(47).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(47).Visible = False
        Me.spr_List_Sheet1.Columns.Get(48).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(48).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(48).Visible = False
        Me.spr_List_Sheet1.Columns.Get(49).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(49).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(49).Visible = False
        Me.spr_List_Sheet1.Columns.Get(50).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(50).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(50).Visible = False
        Me.spr_List_Sheet1.Columns.Get(51).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(51).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(51).Visible = False
        Me.spr_List_Sheet1.Columns.Get(52).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(52).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(52).Visible = False
        Me.spr_List_Sheet1.Columns.Get(53).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(53).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(53).Visible = False
        Me.spr_List_Sheet1.Columns.Get(54).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(54).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(54).Visible = False
        Me.spr_List_Sheet1.Columns.Get(55).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(55).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(55).Visible = False
        Me.spr_List_Sheet1.Columns.Get(56).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(56).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(56).Visible = False
        Me.spr_List_Sheet1.Columns.Get(57).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(57).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(57).Visible = False
        Me.spr_List_Sheet1.Columns.Get(58).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(58).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(58).Visible = False
        Me.spr_List_Sheet1.Columns.Get(59).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(59).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(59).Visible = False
        Me.spr_List_Sheet1.Columns.Get(60).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(60).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(60).Visible = False
        Me.spr_List_Sheet1.Columns.Get(61).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(61).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(61).Visible = False
        Me.spr_List_Sheet1.Columns.Get(62).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(62).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(62).Visible = False
        Me.spr_List_Sheet1.Columns.Get(63).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(63).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(63).Visible = False
        Me.spr_List_Sheet1.Columns.Get(64).Label = "시간"
        Me.spr_List_Sheet1.Columns.Get(64).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(64).Visible = False
        Me.spr_List_Sheet1.Columns.Get(65).Label = "BST"
        Me.spr_List_Sheet1.Columns.Get(65).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(65).Visible = False
        Me.spr_List_Sheet1.Columns.Get(66).Label = "USER"
        Me.spr_List_Sheet1.Columns.Get(66).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(66).Visible = False
        Me.spr_List_Sheet1.Columns.Get(67).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(67).Visible = False
        Me.spr_List_Sheet1.Columns.Get(68).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(68).Visible = False
        Me.spr_List_Sheet1.Columns.Get(69).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(69).Visible = False
        Me.spr_List_Sheet1.Columns.Get(70).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(70).Visible = False
        Me.spr_List_Sheet1.Columns.Get(71).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(71).Visible = False
        Me.spr_List_Sheet1.Columns.Get(72).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(72).Visible = False
        Me.spr_List_Sheet1.Columns.Get(73).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(73).Visible = False
        Me.spr_List_Sheet1.Columns.Get(74).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(74).Visible = False
        Me.spr_List_Sheet1.Columns.Get(75).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(75).Visible = False
        Me.spr_List_Sheet1.Columns.Get(76).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(76).Visible = False
        Me.spr_List_Sheet1.Columns.Get(77).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(77).Visible = False
        Me.spr_List_Sheet1.Columns.Get(78).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(78).Visible = False
        Me.spr_List_Sheet1.Columns.Get(79).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(79).Visible = False
        Me.spr_List_Sheet1.Columns.Get(80).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(80).Visible = False
        Me.spr_List_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.DefaultStyle.Locked = False
        Me.spr_List_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_List_Sheet1.DisplayZero = False
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_List_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_List_Sheet1.Protect = True
        Me.spr_List_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_List_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.spr_List_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_List_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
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
        Me.Bar1.Size = New System.Drawing.Size(1280, 38)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 127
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
        'frmBatchBST
        '
        Me.ClientSize = New System.Drawing.Size(1280, 930)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.Bar1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 930)
        Me.Name = "frmBatchBST"
        Me.Text = "병동별 BST 결과 등록"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dt_sTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dt_sTime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rb_sort3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents spr_List As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_List_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_Group As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mCanel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
