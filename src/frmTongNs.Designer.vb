<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTongNs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTongNs))
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.chk_ChartAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dt_eYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.spr_List = New FarPoint.Win.Spread.FpSpread()
        Me.spr_List_환자별 = New FarPoint.Win.Spread.SheetView()
        Me.spr_List_구분별 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List_환자별, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List_구분별, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.com_bydong2)
        Me.PanelEx2.Controls.Add(Me.com_saup)
        Me.PanelEx2.Controls.Add(Me.lab_saup)
        Me.PanelEx2.Controls.Add(Me.btn_mSearch)
        Me.PanelEx2.Controls.Add(Me.btn_mExit)
        Me.PanelEx2.Controls.Add(Me.btn_mPrint)
        Me.PanelEx2.Controls.Add(Me.chk_ChartAll)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.txt_suName)
        Me.PanelEx2.Controls.Add(Me.txt_chart)
        Me.PanelEx2.Controls.Add(Me.dt_eYmd)
        Me.PanelEx2.Controls.Add(Me.dt_sYmd)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX9)
        Me.PanelEx2.Controls.Add(Me.com_bydong)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1082, 56)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 4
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
        Me.com_bydong2.Location = New System.Drawing.Point(157, 28)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(91, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 85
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
        Me.com_saup.Location = New System.Drawing.Point(67, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 84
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
        Me.lab_saup.Location = New System.Drawing.Point(6, 6)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 83
        Me.lab_saup.Text = "사업자"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(851, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 43)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 76
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1004, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(75, 43)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 79
        Me.btn_mExit.Text = "종료"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(928, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 43)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 77
        Me.btn_mPrint.Text = "출력"
        '
        'chk_ChartAll
        '
        Me.chk_ChartAll.AutoSize = True
        '
        '
        '
        Me.chk_ChartAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_ChartAll.Checked = True
        Me.chk_ChartAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ChartAll.CheckValue = "Y"
        Me.chk_ChartAll.Location = New System.Drawing.Point(515, 30)
        Me.chk_ChartAll.Name = "chk_ChartAll"
        Me.chk_ChartAll.Size = New System.Drawing.Size(51, 18)
        Me.chk_ChartAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_ChartAll.TabIndex = 68
        Me.chk_ChartAll.Text = "전체"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        '
        '
        '
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(446, 9)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(14, 16)
        Me.LabelX7.TabIndex = 66
        Me.LabelX7.Text = "-"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(630, 25)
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
        Me.GroupPanel1.TabIndex = 64
        '
        'rb_sort3
        '
        Me.rb_sort3.AutoSize = True
        '
        '
        '
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(126, 2)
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
        Me.rb_sort1.Location = New System.Drawing.Point(0, 2)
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
        Me.rb_sort2.Location = New System.Drawing.Point(53, 2)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        '
        'txt_suName
        '
        '
        '
        '
        Me.txt_suName.Border.Class = "TextBoxBorder"
        Me.txt_suName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_suName.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_suName.Enabled = False
        Me.txt_suName.Location = New System.Drawing.Point(424, 28)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(87, 21)
        Me.txt_suName.TabIndex = 63
        '
        'txt_chart
        '
        '
        '
        '
        Me.txt_chart.Border.Class = "TextBoxBorder"
        Me.txt_chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_chart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_chart.ButtonCustom.Visible = True
        Me.txt_chart.Location = New System.Drawing.Point(325, 28)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(100, 21)
        Me.txt_chart.TabIndex = 63
        '
        'dt_eYmd
        '
        '
        '
        '
        Me.dt_eYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eYmd.ButtonDropDown.Visible = True
        Me.dt_eYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt_eYmd.IsPopupCalendarOpen = False
        Me.dt_eYmd.Location = New System.Drawing.Point(461, 5)
        '
        '
        '
        Me.dt_eYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_eYmd.Name = "dt_eYmd"
        Me.dt_eYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_eYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_eYmd.TabIndex = 62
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
        Me.dt_sYmd.Location = New System.Drawing.Point(326, 5)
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
        '
        '
        '
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_sYmd.Name = "dt_sYmd"
        Me.dt_sYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 62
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
        Me.LabelX5.Location = New System.Drawing.Point(253, 7)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "기간"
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
        Me.LabelX9.Location = New System.Drawing.Point(574, 30)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(54, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 60
        Me.LabelX9.Text = "정렬"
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
        Me.com_bydong.Location = New System.Drawing.Point(67, 28)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(89, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 61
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
        Me.LabelX1.Location = New System.Drawing.Point(5, 30)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 60
        Me.LabelX1.Text = "병동"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        '
        '
        '
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(253, 31)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "차트번호"
        '
        'spr_List
        '
        Me.spr_List.AccessibleDescription = "spr_List, 환자별, Row 0, Column 0, "
        Me.spr_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_List.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_List.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_List.HorizontalScrollBar.Name = ""
        Me.spr_List.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_List.Location = New System.Drawing.Point(0, 56)
        Me.spr_List.Name = "spr_List"
        Me.spr_List.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_List_환자별, Me.spr_List_구분별})
        Me.spr_List.Size = New System.Drawing.Size(1082, 560)
        Me.spr_List.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_List.TabIndex = 8
        Me.spr_List.TabStripInsertTab = False
        '
        'spr_List_환자별
        '
        Me.spr_List_환자별.Reset()
        Me.spr_List_환자별.SheetName = "환자별"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_환자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_List_환자별.ColumnCount = 9
        Me.spr_List_환자별.RowCount = 1
        Me.spr_List_환자별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_List_환자별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_환자별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 3).Value = "성/나이"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 4).Value = "구분"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 5).Value = "내용"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 6).Value = "횟수"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 7).Value = "일수"
        Me.spr_List_환자별.ColumnHeader.Cells.Get(0, 8).Value = "비고"
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_List_환자별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_환자별.Columns.Get(0).Label = "병실"
        Me.spr_List_환자별.Columns.Get(0).Locked = True
        Me.spr_List_환자별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(0).Width = 70.0!
        Me.spr_List_환자별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_환자별.Columns.Get(1).Label = "차트번호"
        Me.spr_List_환자별.Columns.Get(1).Locked = True
        Me.spr_List_환자별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(1).Width = 70.0!
        Me.spr_List_환자별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_환자별.Columns.Get(2).Label = "수진자"
        Me.spr_List_환자별.Columns.Get(2).Locked = True
        Me.spr_List_환자별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(2).Width = 80.0!
        Me.spr_List_환자별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_환자별.Columns.Get(3).Label = "성/나이"
        Me.spr_List_환자별.Columns.Get(3).Locked = True
        Me.spr_List_환자별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_환자별.Columns.Get(4).Label = "구분"
        Me.spr_List_환자별.Columns.Get(4).Locked = True
        Me.spr_List_환자별.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(4).Width = 35.0!
        Me.spr_List_환자별.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_환자별.Columns.Get(5).Label = "내용"
        Me.spr_List_환자별.Columns.Get(5).Locked = True
        Me.spr_List_환자별.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(5).Width = 370.0!
        Me.spr_List_환자별.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_환자별.Columns.Get(6).Label = "횟수"
        Me.spr_List_환자별.Columns.Get(6).Locked = True
        Me.spr_List_환자별.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(6).Width = 35.0!
        Me.spr_List_환자별.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_환자별.Columns.Get(7).Label = "일수"
        Me.spr_List_환자별.Columns.Get(7).Locked = True
        Me.spr_List_환자별.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(7).Width = 35.0!
        Me.spr_List_환자별.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_환자별.Columns.Get(8).Label = "비고"
        Me.spr_List_환자별.Columns.Get(8).Locked = True
        Me.spr_List_환자별.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_환자별.Columns.Get(8).Width = 270.0!
        Me.spr_List_환자별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.DefaultStyle.Locked = False
        Me.spr_List_환자별.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_List_환자별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.FilterBar.DefaultStyle.Locked = False
        Me.spr_List_환자별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_List_환자별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.FilterBarHeaderStyle.Locked = False
        Me.spr_List_환자별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_환자별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_List_환자별.RowHeader.Columns.Default.Resizable = False
        Me.spr_List_환자별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.RowHeader.DefaultStyle.Locked = False
        Me.spr_List_환자별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_환자별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_환자별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_환자별.SheetCornerStyle.Locked = False
        Me.spr_List_환자별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_환자별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_환자별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_List_구분별
        '
        Me.spr_List_구분별.Reset()
        Me.spr_List_구분별.SheetName = "구분별"
        ' Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_구분별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_List_구분별.ColumnCount = 9
        Me.spr_List_구분별.RowCount = 1
        Me.spr_List_구분별.ActiveColumnIndex = 1
        Me.spr_List_구분별.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_List_구분별.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_구분별.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 0).Value = "구분"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 1).Value = "내용"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 2).Value = "병실"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 4).Value = "수진자"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 5).Value = "성/나이"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 6).Value = "횟수"
        Me.spr_List_구분별.ColumnHeader.Cells.Get(0, 7).Value = "일수"
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_List_구분별.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_구분별.Columns.Get(0).Label = "구분"
        Me.spr_List_구분별.Columns.Get(0).Locked = True
        Me.spr_List_구분별.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(0).Width = 35.0!
        Me.spr_List_구분별.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_구분별.Columns.Get(1).Label = "내용"
        Me.spr_List_구분별.Columns.Get(1).Locked = True
        Me.spr_List_구분별.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(1).Width = 500.0!
        Me.spr_List_구분별.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_구분별.Columns.Get(2).Label = "병실"
        Me.spr_List_구분별.Columns.Get(2).Locked = True
        Me.spr_List_구분별.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(2).Width = 70.0!
        Me.spr_List_구분별.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_구분별.Columns.Get(3).Label = "차트번호"
        Me.spr_List_구분별.Columns.Get(3).Locked = True
        Me.spr_List_구분별.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(3).Width = 70.0!
        Me.spr_List_구분별.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_List_구분별.Columns.Get(4).Label = "수진자"
        Me.spr_List_구분별.Columns.Get(4).Locked = True
        Me.spr_List_구분별.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(4).Width = 80.0!
        Me.spr_List_구분별.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_구분별.Columns.Get(5).Label = "성/나이"
        Me.spr_List_구분별.Columns.Get(5).Locked = True
        Me.spr_List_구분별.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_구분별.Columns.Get(6).Label = "횟수"
        Me.spr_List_구분별.Columns.Get(6).Locked = True
        Me.spr_List_구분별.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(6).Width = 35.0!
        Me.spr_List_구분별.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_구분별.Columns.Get(7).Label = "일수"
        Me.spr_List_구분별.Columns.Get(7).Locked = True
        Me.spr_List_구분별.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_List_구분별.Columns.Get(7).Width = 35.0!
        Me.spr_List_구분별.Columns.Get(8).Visible = False
        Me.spr_List_구분별.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.DefaultStyle.Locked = False
        Me.spr_List_구분별.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_List_구분별.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.FilterBar.DefaultStyle.Locked = False
        Me.spr_List_구분별.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_List_구분별.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.FilterBarHeaderStyle.Locked = False
        Me.spr_List_구분별.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_구분별.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_List_구분별.RowHeader.Columns.Default.Resizable = False
        Me.spr_List_구분별.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.RowHeader.DefaultStyle.Locked = False
        Me.spr_List_구분별.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_구분별.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_List_구분별.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_구분별.SheetCornerStyle.Locked = False
        Me.spr_List_구분별.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_구분별.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_구분별.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmTongNs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1082, 616)
        Me.Controls.Add(Me.spr_List)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTongNs"
        Me.Text = "간호기록통계"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List_환자별, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List_구분별, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk_ChartAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rb_sort3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt_suName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_chart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dt_eYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents spr_List As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_List_환자별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_List_구분별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
End Class
