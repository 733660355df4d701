<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGumsaResultRead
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
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGumsaResultRead))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnListAdd = New DevComponents.DotNetBar.ButtonX()
        Me.cmbKind = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnClear = New DevComponents.DotNetBar.ButtonX()
        Me.cmdExit = New DevComponents.DotNetBar.ButtonX()
        Me.dtiEym = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSym = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.optWe = New System.Windows.Forms.RadioButton()
        Me.optIb = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Panel1.SuspendLayout()
        CType(Me.dtiEym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSym, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.btnListAdd)
        Me.Panel1.Controls.Add(Me.cmbKind)
        Me.Panel1.Controls.Add(Me.LabelX5)
        Me.Panel1.Controls.Add(Me.LabelX4)
        Me.Panel1.Controls.Add(Me.cmbSaup)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.btnClear)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1073, 32)
        Me.Panel1.TabIndex = 1
        '
        'btnListAdd
        '
        Me.btnListAdd.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnListAdd.BackColor = System.Drawing.Color.SteelBlue
        Me.btnListAdd.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnListAdd.Location = New System.Drawing.Point(425, 4)
        Me.btnListAdd.Name = "btnListAdd"
        Me.btnListAdd.Size = New System.Drawing.Size(59, 23)
        Me.btnListAdd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListAdd.SymbolSize = 12.0!
        Me.btnListAdd.TabIndex = 167
        Me.btnListAdd.Text = "추가"
        Me.btnListAdd.TextColor = System.Drawing.Color.White
        '
        'cmbKind
        '
        Me.cmbKind.DisplayMember = "Text"
        Me.cmbKind.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKind.FormattingEnabled = True
        Me.cmbKind.ItemHeight = 17
        Me.cmbKind.Location = New System.Drawing.Point(239, 4)
        Me.cmbKind.Name = "cmbKind"
        Me.cmbKind.Size = New System.Drawing.Size(184, 23)
        Me.cmbKind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbKind.TabIndex = 166
        '
        'LabelX5
        '
        '
        '
        '
        Me.LabelX5.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX5.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX5.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX5.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX5.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX5.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(188, 4)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(49, 23)
        Me.LabelX5.TabIndex = 165
        Me.LabelX5.Text = "종류"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX4.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX4.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX4.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX4.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX4.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(3, 4)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(49, 23)
        Me.LabelX4.TabIndex = 162
        Me.LabelX4.Text = "사업"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 17
        Me.cmbSaup.Location = New System.Drawing.Point(54, 4)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(128, 23)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSaup.TabIndex = 163
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSearch.Location = New System.Drawing.Point(861, 0)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnSearch.Size = New System.Drawing.Size(70, 30)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolColor = System.Drawing.Color.Blue
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 159
        Me.btnSearch.Text = "조회"
        '
        'btnClear
        '
        Me.btnClear.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnClear.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnClear.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClear.Location = New System.Drawing.Point(931, 0)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btnClear.Size = New System.Drawing.Size(70, 30)
        Me.btnClear.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnClear.Symbol = ChrW(&HF00D)
        Me.btnClear.SymbolColor = System.Drawing.Color.Blue
        Me.btnClear.SymbolSize = 13.0!
        Me.btnClear.TabIndex = 158
        Me.btnClear.Text = "취소"
        '
        'cmdExit
        '
        Me.cmdExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.cmdExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.cmdExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdExit.Location = New System.Drawing.Point(1001, 0)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.cmdExit.Size = New System.Drawing.Size(70, 30)
        Me.cmdExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmdExit.Symbol = ChrW(&HF011)
        Me.cmdExit.SymbolColor = System.Drawing.Color.Red
        Me.cmdExit.SymbolSize = 13.0!
        Me.cmdExit.TabIndex = 156
        Me.cmdExit.Text = "종료"
        '
        'dtiEym
        '
        Me.dtiEym.AllowEmptyState = False
        '
        '
        '
        Me.dtiEym.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEym.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEym.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEym.ButtonDropDown.Visible = True
        Me.dtiEym.CustomFormat = "yyyy-MM"
        Me.dtiEym.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiEym.IsPopupCalendarOpen = False
        Me.dtiEym.Location = New System.Drawing.Point(742, 5)
        '
        '
        '
        Me.dtiEym.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEym.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEym.MonthCalendar.ClearButtonVisible = True
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEym.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEym.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtiEym.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEym.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEym.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEym.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEym.MonthCalendar.TodayButtonVisible = True
        Me.dtiEym.Name = "dtiEym"
        Me.dtiEym.Size = New System.Drawing.Size(85, 21)
        Me.dtiEym.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEym.TabIndex = 163
        '
        'dtiSym
        '
        Me.dtiSym.AllowEmptyState = False
        '
        '
        '
        Me.dtiSym.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSym.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSym.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSym.ButtonDropDown.Visible = True
        Me.dtiSym.CustomFormat = "yyyy-MM"
        Me.dtiSym.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtiSym.IsPopupCalendarOpen = False
        Me.dtiSym.Location = New System.Drawing.Point(654, 5)
        '
        '
        '
        Me.dtiSym.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSym.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSym.MonthCalendar.ClearButtonVisible = True
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSym.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSym.MonthCalendar.DisplayMonth = New Date(2019, 11, 1, 0, 0, 0, 0)
        Me.dtiSym.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSym.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSym.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSym.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSym.MonthCalendar.TodayButtonVisible = True
        Me.dtiSym.Name = "dtiSym"
        Me.dtiSym.Size = New System.Drawing.Size(85, 21)
        Me.dtiSym.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSym.TabIndex = 162
        '
        'cmbWard
        '
        Me.cmbWard.DisplayMember = "Text"
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.ItemHeight = 17
        Me.cmbWard.Location = New System.Drawing.Point(54, 3)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(129, 23)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbWard.TabIndex = 161
        '
        'LabelX21
        '
        '
        '
        '
        Me.LabelX21.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX21.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX21.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX21.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX21.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX21.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.Location = New System.Drawing.Point(3, 3)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(49, 23)
        Me.LabelX21.TabIndex = 160
        Me.LabelX21.Text = "병동"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 17
        Me.cmbJinchal.Location = New System.Drawing.Point(240, 3)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(129, 23)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 165
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX1.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX1.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX1.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX1.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX1.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(189, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(49, 23)
        Me.LabelX1.TabIndex = 164
        Me.LabelX1.Text = "진료실"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX2.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX2.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX2.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX2.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX2.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(602, 4)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(49, 22)
        Me.LabelX2.TabIndex = 166
        Me.LabelX2.Text = "기간"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(426, 4)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(170, 21)
        Me.txtChart.TabIndex = 167
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtChart.WatermarkText = "전체조회"
        '
        'LabelX3
        '
        '
        '
        '
        Me.LabelX3.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX3.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX3.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX3.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX3.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX3.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(375, 3)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(49, 23)
        Me.LabelX3.TabIndex = 168
        Me.LabelX3.Text = "차트"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RadioButton1)
        Me.Panel2.Controls.Add(Me.optIb)
        Me.Panel2.Controls.Add(Me.optWe)
        Me.Panel2.Controls.Add(Me.LabelX3)
        Me.Panel2.Controls.Add(Me.txtChart)
        Me.Panel2.Controls.Add(Me.LabelX2)
        Me.Panel2.Controls.Add(Me.cmbJinchal)
        Me.Panel2.Controls.Add(Me.LabelX21)
        Me.Panel2.Controls.Add(Me.LabelX1)
        Me.Panel2.Controls.Add(Me.cmbWard)
        Me.Panel2.Controls.Add(Me.dtiEym)
        Me.Panel2.Controls.Add(Me.dtiSym)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 32)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1073, 31)
        Me.Panel2.TabIndex = 96
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0, "
        Me.sprList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.EditModeReplace = True
        Me.sprList.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.HorizontalScrollBar.TabIndex = 241
        Me.sprList.Location = New System.Drawing.Point(0, 63)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(1073, 625)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 97
        Me.sprList.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprList.VerticalScrollBar.TabIndex = 242
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 10
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성/나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "외/입"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "결과"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "정상범위"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "수진자"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 65.0!
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "성/나이"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "성/나이"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 50.0!
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(3).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "일자"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "일자"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 80.0!
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "외/입"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "외/입"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 39.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "코드"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(7).Label = "명칭"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "명칭"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Width = 300.0!
        Me.sprList_Sheet1.Columns.Get(8).BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        TextCellType1.Multiline = True
        Me.sprList_Sheet1.Columns.Get(8).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(8).Label = "결과"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "결과"
        Me.sprList_Sheet1.Columns.Get(8).Width = 116.0!
        Me.sprList_Sheet1.Columns.Get(9).Label = "정상범위"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "정상범위"
        Me.sprList_Sheet1.Columns.Get(9).Width = 74.0!
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.ChunkColor = System.Drawing.Color.OrangeRed
        Me.Bar.ChunkColor2 = System.Drawing.Color.NavajoWhite
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Font = New System.Drawing.Font("맑은 고딕", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Bar.Location = New System.Drawing.Point(0, 643)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1073, 45)
        Me.Bar.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeXP
        Me.Bar.TabIndex = 140
        Me.Bar.TextVisible = True
        Me.Bar.Value = 100
        Me.Bar.Visible = False
        '
        'optWe
        '
        Me.optWe.AutoSize = True
        Me.optWe.Location = New System.Drawing.Point(1014, 7)
        Me.optWe.Name = "optWe"
        Me.optWe.Size = New System.Drawing.Size(47, 16)
        Me.optWe.TabIndex = 169
        Me.optWe.Text = "외래"
        Me.optWe.UseVisualStyleBackColor = True
        '
        'optIb
        '
        Me.optIb.AutoSize = True
        Me.optIb.Location = New System.Drawing.Point(961, 7)
        Me.optIb.Name = "optIb"
        Me.optIb.Size = New System.Drawing.Size(47, 16)
        Me.optIb.TabIndex = 170
        Me.optIb.Text = "입원"
        Me.optIb.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(908, 7)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButton1.TabIndex = 171
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "전체"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'frmGumsaResultRead
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1073, 688)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGumsaResultRead"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "검사결과조회"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dtiEym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSym, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnClear As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtiEym As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSym As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmbWard As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents btnListAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbKind As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optIb As RadioButton
    Friend WithEvents optWe As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
End Class
