Partial Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    'Note: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    'Windows Form 디자이너를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType1 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchActing))
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType10 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType11 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType12 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType13 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType58 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType59 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbTime = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnPopup = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuAct = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuActcancel = New DevComponents.DotNetBar.ButtonItem()
        Me.mnuRefuse = New DevComponents.DotNetBar.ButtonItem()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.chk_ChartAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.Com_Yongbup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_code = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.grp_toyak = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chk_Type6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_handling4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_handling3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_handling1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_handling2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.ActingDate = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.com_group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.spr_ActingList = New FarPoint.Win.Spread.FpSpread()
        Me.spr_ActingList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr_ActingList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.mtxtTime = New System.Windows.Forms.MaskedTextBox()
        Me.PanelEx2.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp_toyak.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.ActingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_ActingList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_ActingList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_ActingList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Blue
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.cmbTime)
        Me.PanelEx2.Controls.Add(Me.LabelX10)
        Me.PanelEx2.Controls.Add(Me.MenuBar)
        Me.PanelEx2.Controls.Add(Me.com_bydong2)
        Me.PanelEx2.Controls.Add(Me.com_saup)
        Me.PanelEx2.Controls.Add(Me.lab_saup)
        Me.PanelEx2.Controls.Add(Me.btn_mSearch)
        Me.PanelEx2.Controls.Add(Me.btn_mExit)
        Me.PanelEx2.Controls.Add(Me.btn_mPrint)
        Me.PanelEx2.Controls.Add(Me.btn_mSave)
        Me.PanelEx2.Controls.Add(Me.chk_ChartAll)
        Me.PanelEx2.Controls.Add(Me.Com_Yongbup)
        Me.PanelEx2.Controls.Add(Me.com_code)
        Me.PanelEx2.Controls.Add(Me.grp_toyak)
        Me.PanelEx2.Controls.Add(Me.GroupPanel2)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.txt_suName)
        Me.PanelEx2.Controls.Add(Me.txt_chart)
        Me.PanelEx2.Controls.Add(Me.ActingDate)
        Me.PanelEx2.Controls.Add(Me.com_jinchal)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX9)
        Me.PanelEx2.Controls.Add(Me.LabelX8)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.com_group)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.com_bydong)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1264, 107)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 71
        '
        'cmbTime
        '
        Me.cmbTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbTime.DropDownHeight = 150
        Me.cmbTime.DropDownWidth = 200
        Me.cmbTime.FormattingEnabled = True
        Me.cmbTime.IntegralHeight = False
        Me.cmbTime.ItemHeight = 16
        Me.cmbTime.Location = New System.Drawing.Point(810, 51)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.Size = New System.Drawing.Size(85, 22)
        Me.cmbTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbTime.TabIndex = 115
        Me.cmbTime.Visible = False
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.FontBold = True
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(738, 53)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(54, 18)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 114
        Me.LabelX10.Text = "시간"
        Me.LabelX10.Visible = False
        '
        'MenuBar
        '
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPopup})
        Me.MenuBar.Location = New System.Drawing.Point(1132, 71)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(62, 22)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 113
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        '
        'btnPopup
        '
        Me.btnPopup.AutoExpandOnClick = True
        Me.btnPopup.Name = "btnPopup"
        Me.btnPopup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.mnuAct, Me.mnuActcancel, Me.mnuRefuse})
        Me.btnPopup.Text = "액팅"
        '
        'mnuAct
        '
        Me.mnuAct.Name = "mnuAct"
        Me.mnuAct.Text = "Acting"
        '
        'mnuActcancel
        '
        Me.mnuActcancel.Name = "mnuActcancel"
        Me.mnuActcancel.Text = "Acting 취소"
        '
        'mnuRefuse
        '
        Me.mnuRefuse.Name = "mnuRefuse"
        Me.mnuRefuse.Tag = "2"
        Me.mnuRefuse.Text = "Refuse"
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
        Me.com_bydong2.Location = New System.Drawing.Point(168, 28)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(85, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 81
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "ComboItem1"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "ComboItem2"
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
        Me.com_saup.Location = New System.Drawing.Point(82, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 80
        '
        'lab_saup
        '
        Me.lab_saup.AutoSize = True
        Me.lab_saup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_saup.FontBold = True
        Me.lab_saup.ForeColor = System.Drawing.Color.Black
        Me.lab_saup.Location = New System.Drawing.Point(5, 7)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 79
        Me.lab_saup.Text = "사업자"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(958, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 68
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1186, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(75, 45)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 71
        Me.btn_mExit.Text = "종료"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(1110, 6)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 45)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 69
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSave.Location = New System.Drawing.Point(1034, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSave.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 70
        Me.btn_mSave.Text = "저장"
        '
        'chk_ChartAll
        '
        Me.chk_ChartAll.AutoSize = True
        Me.chk_ChartAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_ChartAll.Checked = True
        Me.chk_ChartAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ChartAll.CheckValue = "Y"
        Me.chk_ChartAll.Location = New System.Drawing.Point(685, 30)
        Me.chk_ChartAll.Name = "chk_ChartAll"
        Me.chk_ChartAll.Size = New System.Drawing.Size(53, 18)
        Me.chk_ChartAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_ChartAll.TabIndex = 67
        Me.chk_ChartAll.Text = "전체"
        '
        'Com_Yongbup
        '
        Me.Com_Yongbup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.Com_Yongbup.DropDownHeight = 150
        Me.Com_Yongbup.DropDownWidth = 200
        Me.Com_Yongbup.FormattingEnabled = True
        Me.Com_Yongbup.IntegralHeight = False
        Me.Com_Yongbup.ItemHeight = 16
        Me.Com_Yongbup.Location = New System.Drawing.Point(502, 50)
        Me.Com_Yongbup.Name = "Com_Yongbup"
        Me.Com_Yongbup.Size = New System.Drawing.Size(83, 22)
        Me.Com_Yongbup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Com_Yongbup.TabIndex = 65
        '
        'com_code
        '
        Me.com_code.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.com_code.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_code.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_code.DropDownHeight = 150
        Me.com_code.DropDownWidth = 400
        Me.com_code.FormattingEnabled = True
        Me.com_code.IntegralHeight = False
        Me.com_code.ItemHeight = 16
        Me.com_code.Location = New System.Drawing.Point(339, 50)
        Me.com_code.Name = "com_code"
        Me.com_code.Size = New System.Drawing.Size(162, 22)
        Me.com_code.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_code.TabIndex = 65
        '
        'grp_toyak
        '
        Me.grp_toyak.CanvasColor = System.Drawing.SystemColors.Control
        Me.grp_toyak.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.grp_toyak.Controls.Add(Me.chk_Type6)
        Me.grp_toyak.Controls.Add(Me.chk_Type5)
        Me.grp_toyak.Controls.Add(Me.chk_Type4)
        Me.grp_toyak.Controls.Add(Me.chk_Type3)
        Me.grp_toyak.Controls.Add(Me.chk_Type2)
        Me.grp_toyak.Controls.Add(Me.chk_Type0)
        Me.grp_toyak.Controls.Add(Me.chk_Type1)
        Me.grp_toyak.DisabledBackColor = System.Drawing.Color.Empty
        Me.grp_toyak.Location = New System.Drawing.Point(82, 73)
        Me.grp_toyak.Name = "grp_toyak"
        Me.grp_toyak.Size = New System.Drawing.Size(417, 28)
        '
        '
        '
        Me.grp_toyak.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grp_toyak.Style.BackColorGradientAngle = 90
        Me.grp_toyak.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grp_toyak.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_toyak.Style.BorderBottomWidth = 1
        Me.grp_toyak.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grp_toyak.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_toyak.Style.BorderLeftWidth = 1
        Me.grp_toyak.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_toyak.Style.BorderRightWidth = 1
        Me.grp_toyak.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grp_toyak.Style.BorderTopWidth = 1
        Me.grp_toyak.Style.CornerDiameter = 4
        Me.grp_toyak.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grp_toyak.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '
        '
        '
        Me.grp_toyak.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grp_toyak.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grp_toyak.TabIndex = 64
        '
        'chk_Type6
        '
        Me.chk_Type6.AutoSize = True
        Me.chk_Type6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type6.Enabled = False
        Me.chk_Type6.Location = New System.Drawing.Point(330, 2)
        Me.chk_Type6.Name = "chk_Type6"
        Me.chk_Type6.Size = New System.Drawing.Size(78, 18)
        Me.chk_Type6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type6.TabIndex = 65
        Me.chk_Type6.Tag = "6"
        Me.chk_Type6.Text = "물리치료"
        '
        'chk_Type5
        '
        Me.chk_Type5.AutoSize = True
        Me.chk_Type5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type5.Enabled = False
        Me.chk_Type5.Location = New System.Drawing.Point(267, 2)
        Me.chk_Type5.Name = "chk_Type5"
        Me.chk_Type5.Size = New System.Drawing.Size(66, 18)
        Me.chk_Type5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type5.TabIndex = 65
        Me.chk_Type5.Tag = "5"
        Me.chk_Type5.Text = "방사선"
        '
        'chk_Type4
        '
        Me.chk_Type4.AutoSize = True
        Me.chk_Type4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type4.Enabled = False
        Me.chk_Type4.Location = New System.Drawing.Point(215, 2)
        Me.chk_Type4.Name = "chk_Type4"
        Me.chk_Type4.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type4.TabIndex = 65
        Me.chk_Type4.Tag = "4"
        Me.chk_Type4.Text = "검사"
        '
        'chk_Type3
        '
        Me.chk_Type3.AutoSize = True
        Me.chk_Type3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type3.Enabled = False
        Me.chk_Type3.Location = New System.Drawing.Point(161, 2)
        Me.chk_Type3.Name = "chk_Type3"
        Me.chk_Type3.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type3.TabIndex = 65
        Me.chk_Type3.Tag = "3"
        Me.chk_Type3.Text = "처치"
        '
        'chk_Type2
        '
        Me.chk_Type2.AutoSize = True
        Me.chk_Type2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type2.Enabled = False
        Me.chk_Type2.Location = New System.Drawing.Point(105, 2)
        Me.chk_Type2.Name = "chk_Type2"
        Me.chk_Type2.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type2.TabIndex = 65
        Me.chk_Type2.Tag = "2"
        Me.chk_Type2.Text = "주사"
        '
        'chk_Type0
        '
        Me.chk_Type0.AutoSize = True
        Me.chk_Type0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type0.Checked = True
        Me.chk_Type0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type0.CheckValue = "Y"
        Me.chk_Type0.Location = New System.Drawing.Point(0, 2)
        Me.chk_Type0.Name = "chk_Type0"
        Me.chk_Type0.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type0.TabIndex = 65
        Me.chk_Type0.Tag = "0"
        Me.chk_Type0.Text = "전체"
        '
        'chk_Type1
        '
        Me.chk_Type1.AutoSize = True
        Me.chk_Type1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type1.Enabled = False
        Me.chk_Type1.Location = New System.Drawing.Point(53, 2)
        Me.chk_Type1.Name = "chk_Type1"
        Me.chk_Type1.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type1.TabIndex = 65
        Me.chk_Type1.Tag = "1"
        Me.chk_Type1.Text = "투약"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.rb_handling4)
        Me.GroupPanel2.Controls.Add(Me.rb_handling3)
        Me.GroupPanel2.Controls.Add(Me.rb_handling1)
        Me.GroupPanel2.Controls.Add(Me.rb_handling2)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(584, 73)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(222, 28)
        '
        '
        '
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.GroupPanel2.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderBottomWidth = 1
        Me.GroupPanel2.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel2.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderLeftWidth = 1
        Me.GroupPanel2.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderRightWidth = 1
        Me.GroupPanel2.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel2.Style.BorderTopWidth = 1
        Me.GroupPanel2.Style.CornerDiameter = 4
        Me.GroupPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '
        '
        '
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 64
        '
        'rb_handling4
        '
        Me.rb_handling4.AutoSize = True
        Me.rb_handling4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling4.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling4.Location = New System.Drawing.Point(151, 2)
        Me.rb_handling4.Name = "rb_handling4"
        Me.rb_handling4.Size = New System.Drawing.Size(66, 18)
        Me.rb_handling4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling4.TabIndex = 65
        Me.rb_handling4.Text = "미처리"
        '
        'rb_handling3
        '
        Me.rb_handling3.AutoSize = True
        Me.rb_handling3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling3.Location = New System.Drawing.Point(100, 2)
        Me.rb_handling3.Name = "rb_handling3"
        Me.rb_handling3.Size = New System.Drawing.Size(53, 18)
        Me.rb_handling3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling3.TabIndex = 65
        Me.rb_handling3.Text = "부분"
        '
        'rb_handling1
        '
        Me.rb_handling1.AutoSize = True
        Me.rb_handling1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling1.Checked = True
        Me.rb_handling1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_handling1.CheckValue = "Y"
        Me.rb_handling1.Location = New System.Drawing.Point(0, 2)
        Me.rb_handling1.Name = "rb_handling1"
        Me.rb_handling1.Size = New System.Drawing.Size(53, 18)
        Me.rb_handling1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling1.TabIndex = 65
        Me.rb_handling1.Text = "전체"
        '
        'rb_handling2
        '
        Me.rb_handling2.AutoSize = True
        Me.rb_handling2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling2.Location = New System.Drawing.Point(53, 2)
        Me.rb_handling2.Name = "rb_handling2"
        Me.rb_handling2.Size = New System.Drawing.Size(53, 18)
        Me.rb_handling2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling2.TabIndex = 65
        Me.rb_handling2.Text = "처리"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(886, 73)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(201, 28)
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
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(126, 2)
        Me.rb_sort3.Name = "rb_sort3"
        Me.rb_sort3.Size = New System.Drawing.Size(78, 18)
        Me.rb_sort3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort3.TabIndex = 65
        Me.rb_sort3.Text = "수진자명"
        '
        'rb_sort1
        '
        Me.rb_sort1.AutoSize = True
        Me.rb_sort1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort1.Checked = True
        Me.rb_sort1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_sort1.CheckValue = "Y"
        Me.rb_sort1.Location = New System.Drawing.Point(0, 2)
        Me.rb_sort1.Name = "rb_sort1"
        Me.rb_sort1.Size = New System.Drawing.Size(53, 18)
        Me.rb_sort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort1.TabIndex = 65
        Me.rb_sort1.Text = "병동"
        '
        'rb_sort2
        '
        Me.rb_sort2.AutoSize = True
        Me.rb_sort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort2.Location = New System.Drawing.Point(53, 2)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(78, 18)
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
        Me.txt_suName.Location = New System.Drawing.Point(602, 28)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(80, 21)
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
        Me.txt_chart.ImeMode = System.Windows.Forms.ImeMode.Hangul
        Me.txt_chart.Location = New System.Drawing.Point(503, 28)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(100, 21)
        Me.txt_chart.TabIndex = 63
        '
        'ActingDate
        '
        '
        '
        '
        Me.ActingDate.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.ActingDate.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ActingDate.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.ActingDate.ButtonDropDown.Visible = True
        Me.ActingDate.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.ActingDate.IsPopupCalendarOpen = False
        Me.ActingDate.Location = New System.Drawing.Point(82, 51)
        '
        '
        '
        Me.ActingDate.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ActingDate.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.ActingDate.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.ActingDate.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ActingDate.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.ActingDate.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.ActingDate.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.ActingDate.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ActingDate.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ActingDate.MonthCalendar.TodayButtonVisible = True
        Me.ActingDate.Name = "ActingDate"
        Me.ActingDate.Size = New System.Drawing.Size(116, 21)
        Me.ActingDate.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ActingDate.TabIndex = 62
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
        Me.com_jinchal.Location = New System.Drawing.Point(339, 27)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(85, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 61
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(5, 53)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "진료일"
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(827, 78)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(54, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 60
        Me.LabelX9.Text = "정렬"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(505, 78)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 60
        Me.LabelX8.Text = "처리여부"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(5, 78)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(79, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 60
        Me.LabelX2.Text = "자료구분"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.FontBold = True
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(259, 51)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(85, 18)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 60
        Me.LabelX7.Text = "코드/용법"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(259, 29)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 60
        Me.LabelX4.Text = "진료실"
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
        Me.com_group.Location = New System.Drawing.Point(810, 28)
        Me.com_group.Name = "com_group"
        Me.com_group.Size = New System.Drawing.Size(85, 22)
        Me.com_group.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_group.TabIndex = 61
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(738, 31)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(79, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 60
        Me.LabelX3.Text = "환자그룹"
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
        Me.com_bydong.Location = New System.Drawing.Point(82, 28)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(85, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 61
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "ComboItem1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "ComboItem2"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(5, 31)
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
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(431, 29)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "차트번호"
        '
        'spr_ActingList
        '
        Me.spr_ActingList.AccessibleDescription = "spr_ActingList, 조회, Row 0, Column 0, "
        Me.spr_ActingList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_ActingList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_ActingList.EditModeReplace = True
        Me.spr_ActingList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        '
        '
        '
        Me.spr_ActingList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_ActingList.HorizontalScrollBar.Name = ""
        Me.spr_ActingList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_ActingList.Location = New System.Drawing.Point(0, 107)
        Me.spr_ActingList.Name = "spr_ActingList"
        Me.spr_ActingList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_ActingList_Sheet1, Me.spr_ActingList_Sheet2})
        Me.spr_ActingList.Size = New System.Drawing.Size(1264, 755)
        Me.spr_ActingList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_ActingList.TabIndex = 74
        Me.spr_ActingList.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.spr_ActingList.TabStripInsertTab = False
        Me.spr_ActingList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.spr_ActingList.SetViewportLeftColumn(0, 0, 7)
        Me.spr_ActingList.SetActiveViewport(0, 0, -1)
        Me.spr_ActingList.SetViewportLeftColumn(1, 0, 6)
        '
        'spr_ActingList_Sheet1
        '
        Me.spr_ActingList_Sheet1.Reset()
        Me.spr_ActingList_Sheet1.SheetName = "조회"
        '  데이터 모델을 설정합니다.
        Me.spr_ActingList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_ActingList_Sheet1.ColumnCount = 60
        Me.spr_ActingList_Sheet1.RowCount = 50
        Me.spr_ActingList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        CheckBoxCellType1.TextFalse = "0"
        CheckBoxCellType1.TextIndeterminate = "2"
        CheckBoxCellType1.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Cells.Get(0, 20).CellType = CheckBoxCellType1
        Me.spr_ActingList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "용법"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "일투"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "D"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "C"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "간호사"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "시간"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "user"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "항"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "목"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "횟수"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "user"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 33).Value = "Date"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "사업자"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "CHART"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 36).Value = "JrAuto"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "JyAuto"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 38).Value = "최초입원"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 39).Value = "입원일자"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 40).Value = "퇴원일자"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 41).Value = "유형"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 42).Value = "진"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 43).Value = "주민번호"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 44).Value = "병실"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 45).Value = "구"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 46).Value = "Act"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 47).Value = "actUser"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 48).Value = "actDate"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 49).Value = "Dup"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 50).Value = "mdAuto"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 51).Value = "check1"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 52).Value = "check2"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 53).Value = "check3"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 54).Value = "check4"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 55).Value = "check5"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 56).Value = "check6"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 57).Value = "용법코드"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 58).Value = "oHaesu"
        Me.spr_ActingList_Sheet1.ColumnHeader.Cells.Get(0, 59).Value = "oYongbup"
        Me.spr_ActingList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ColumnHeader.Rows.Get(0).Height = 26.0!
        Me.spr_ActingList_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr_ActingList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(0).Label = "병실"
        Me.spr_ActingList_Sheet1.Columns.Get(0).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_ActingList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(0).Width = 85.0!
        Me.spr_ActingList_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr_ActingList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(1).Label = "수진자명"
        Me.spr_ActingList_Sheet1.Columns.Get(1).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(1).Tag = "수진자명"
        Me.spr_ActingList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(1).Width = 77.0!
        Me.spr_ActingList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(2).Label = "성"
        Me.spr_ActingList_Sheet1.Columns.Get(2).Tag = "성"
        Me.spr_ActingList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(2).Width = 35.0!
        Me.spr_ActingList_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.spr_ActingList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(3).Label = "나이"
        Me.spr_ActingList_Sheet1.Columns.Get(3).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(3).Tag = "나이"
        Me.spr_ActingList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(3).Width = 40.0!
        Me.spr_ActingList_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.White
        Me.spr_ActingList_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.spr_ActingList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(4).Label = "코드"
        Me.spr_ActingList_Sheet1.Columns.Get(4).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(4).Tag = "코드"
        Me.spr_ActingList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(4).Width = 87.0!
        Me.spr_ActingList_Sheet1.Columns.Get(5).CellType = TextCellType5
        Me.spr_ActingList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(5).Label = "명칭"
        Me.spr_ActingList_Sheet1.Columns.Get(5).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(5).Tag = "명칭"
        Me.spr_ActingList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(5).Width = 200.0!
        Me.spr_ActingList_Sheet1.Columns.Get(6).CellType = TextCellType6
        Me.spr_ActingList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(6).Label = "용법"
        Me.spr_ActingList_Sheet1.Columns.Get(6).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(6).Tag = "용법"
        Me.spr_ActingList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(6).Width = 110.0!
        Me.spr_ActingList_Sheet1.Columns.Get(7).CellType = TextCellType7
        Me.spr_ActingList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(7).Label = "참고사항"
        Me.spr_ActingList_Sheet1.Columns.Get(7).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(7).Tag = "참고사항"
        Me.spr_ActingList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(7).Width = 136.0!
        NumberCellType1.DecimalPlaces = 4
        NumberCellType1.MaximumValue = 9999.9999R
        NumberCellType1.MinimumValue = 0R
        Me.spr_ActingList_Sheet1.Columns.Get(8).CellType = NumberCellType1
        Me.spr_ActingList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ActingList_Sheet1.Columns.Get(8).Label = "일투"
        Me.spr_ActingList_Sheet1.Columns.Get(8).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(8).Tag = "일투"
        Me.spr_ActingList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(9).CellType = TextCellType8
        Me.spr_ActingList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ActingList_Sheet1.Columns.Get(9).Label = "D"
        Me.spr_ActingList_Sheet1.Columns.Get(9).Tag = "D"
        Me.spr_ActingList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(9).Width = 31.0!
        Me.spr_ActingList_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.Lavender
        CheckBoxCellType2.TextFalse = "0"
        CheckBoxCellType2.TextIndeterminate = "2"
        CheckBoxCellType2.TextTrue = "1"
        CheckBoxCellType2.ThreeState = True
        Me.spr_ActingList_Sheet1.Columns.Get(10).CellType = CheckBoxCellType2
        Me.spr_ActingList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(10).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(10).Tag = "C1"
        Me.spr_ActingList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(10).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.Lavender
        Me.spr_ActingList_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.spr_ActingList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(11).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(11).Tag = "간호사1"
        Me.spr_ActingList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.Lavender
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2023, 9, 15, 16, 13, 40, 0)
        DateTimeCellType1.TimeSeparator = ":"
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.spr_ActingList_Sheet1.Columns.Get(12).CellType = DateTimeCellType1
        Me.spr_ActingList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(12).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(12).Tag = "시간1"
        Me.spr_ActingList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType3.TextFalse = "0"
        CheckBoxCellType3.TextIndeterminate = "2"
        CheckBoxCellType3.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Columns.Get(13).CellType = CheckBoxCellType3
        Me.spr_ActingList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(13).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(13).Tag = "C2"
        Me.spr_ActingList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(13).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(14).CellType = TextCellType11
        Me.spr_ActingList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(14).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(14).Tag = "간호사2"
        Me.spr_ActingList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(15).CellType = TextCellType12
        Me.spr_ActingList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(15).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(15).Tag = "시간2"
        Me.spr_ActingList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(16).BackColor = System.Drawing.Color.Lavender
        CheckBoxCellType4.TextFalse = "0"
        CheckBoxCellType4.TextIndeterminate = "2"
        CheckBoxCellType4.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Columns.Get(16).CellType = CheckBoxCellType4
        Me.spr_ActingList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(16).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(16).Tag = "C3"
        Me.spr_ActingList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(16).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(17).BackColor = System.Drawing.Color.Lavender
        Me.spr_ActingList_Sheet1.Columns.Get(17).CellType = TextCellType13
        Me.spr_ActingList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(17).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(17).Tag = "간호사3"
        Me.spr_ActingList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(18).BackColor = System.Drawing.Color.Lavender
        Me.spr_ActingList_Sheet1.Columns.Get(18).CellType = TextCellType14
        Me.spr_ActingList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(18).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(18).Tag = "시간3"
        Me.spr_ActingList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType5.TextFalse = "0"
        CheckBoxCellType5.TextIndeterminate = "2"
        CheckBoxCellType5.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Columns.Get(19).CellType = CheckBoxCellType5
        Me.spr_ActingList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(19).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(19).Tag = "C4"
        Me.spr_ActingList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(19).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(20).CellType = TextCellType15
        Me.spr_ActingList_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(20).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(20).Tag = "간호사4"
        Me.spr_ActingList_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(21).CellType = TextCellType16
        Me.spr_ActingList_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(21).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(21).Tag = "시간4"
        Me.spr_ActingList_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(22).BackColor = System.Drawing.Color.Lavender
        CheckBoxCellType6.TextFalse = "0"
        CheckBoxCellType6.TextIndeterminate = "2"
        CheckBoxCellType6.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Columns.Get(22).CellType = CheckBoxCellType6
        Me.spr_ActingList_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(22).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(22).Tag = "C5"
        Me.spr_ActingList_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(22).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(23).BackColor = System.Drawing.Color.Lavender
        Me.spr_ActingList_Sheet1.Columns.Get(23).CellType = TextCellType17
        Me.spr_ActingList_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(23).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(23).Tag = "간호사5"
        Me.spr_ActingList_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(24).BackColor = System.Drawing.Color.Lavender
        Me.spr_ActingList_Sheet1.Columns.Get(24).CellType = TextCellType18
        Me.spr_ActingList_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(24).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(24).Tag = "시간5"
        Me.spr_ActingList_Sheet1.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        CheckBoxCellType7.TextFalse = "0"
        CheckBoxCellType7.TextIndeterminate = "2"
        CheckBoxCellType7.TextTrue = "1"
        Me.spr_ActingList_Sheet1.Columns.Get(25).CellType = CheckBoxCellType7
        Me.spr_ActingList_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(25).Label = "C"
        Me.spr_ActingList_Sheet1.Columns.Get(25).Tag = "C6"
        Me.spr_ActingList_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(25).Width = 20.0!
        Me.spr_ActingList_Sheet1.Columns.Get(26).CellType = TextCellType19
        Me.spr_ActingList_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(26).Label = "간호사"
        Me.spr_ActingList_Sheet1.Columns.Get(26).Tag = "간호사6"
        Me.spr_ActingList_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(27).CellType = TextCellType20
        Me.spr_ActingList_Sheet1.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(27).Label = "시간"
        Me.spr_ActingList_Sheet1.Columns.Get(27).Tag = "시간6"
        Me.spr_ActingList_Sheet1.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(28).CellType = TextCellType21
        Me.spr_ActingList_Sheet1.Columns.Get(28).Label = "user"
        Me.spr_ActingList_Sheet1.Columns.Get(29).CellType = TextCellType22
        Me.spr_ActingList_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(29).Label = "항"
        Me.spr_ActingList_Sheet1.Columns.Get(29).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(29).Tag = "항"
        Me.spr_ActingList_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(29).Width = 34.0!
        Me.spr_ActingList_Sheet1.Columns.Get(30).CellType = TextCellType23
        Me.spr_ActingList_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(30).Label = "목"
        Me.spr_ActingList_Sheet1.Columns.Get(30).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(30).Tag = "목"
        Me.spr_ActingList_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(30).Width = 34.0!
        Me.spr_ActingList_Sheet1.Columns.Get(31).CellType = TextCellType24
        Me.spr_ActingList_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(31).Label = "횟수"
        Me.spr_ActingList_Sheet1.Columns.Get(31).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(31).Tag = "횟수"
        Me.spr_ActingList_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(31).Width = 34.0!
        Me.spr_ActingList_Sheet1.Columns.Get(32).CellType = TextCellType25
        Me.spr_ActingList_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(32).Label = "user"
        Me.spr_ActingList_Sheet1.Columns.Get(32).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(32).Tag = "user"
        Me.spr_ActingList_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(33).CellType = TextCellType26
        Me.spr_ActingList_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(33).Label = "Date"
        Me.spr_ActingList_Sheet1.Columns.Get(33).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(33).Tag = "Date"
        Me.spr_ActingList_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(34).CellType = TextCellType27
        Me.spr_ActingList_Sheet1.Columns.Get(34).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(34).Label = "사업자"
        Me.spr_ActingList_Sheet1.Columns.Get(34).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(34).Tag = "사업자"
        Me.spr_ActingList_Sheet1.Columns.Get(34).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(35).CellType = TextCellType28
        Me.spr_ActingList_Sheet1.Columns.Get(35).Label = "CHART"
        Me.spr_ActingList_Sheet1.Columns.Get(35).Tag = "CHART"
        Me.spr_ActingList_Sheet1.Columns.Get(36).CellType = TextCellType29
        Me.spr_ActingList_Sheet1.Columns.Get(36).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(36).Label = "JrAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(36).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(36).Tag = "JrAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(36).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(37).CellType = TextCellType30
        Me.spr_ActingList_Sheet1.Columns.Get(37).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(37).Label = "JyAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(37).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(37).Tag = "JyAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(37).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(38).CellType = TextCellType31
        Me.spr_ActingList_Sheet1.Columns.Get(38).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(38).Label = "최초입원"
        Me.spr_ActingList_Sheet1.Columns.Get(38).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(38).Tag = "최초입원"
        Me.spr_ActingList_Sheet1.Columns.Get(38).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(39).CellType = TextCellType32
        Me.spr_ActingList_Sheet1.Columns.Get(39).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(39).Label = "입원일자"
        Me.spr_ActingList_Sheet1.Columns.Get(39).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(39).Tag = "입원일자"
        Me.spr_ActingList_Sheet1.Columns.Get(39).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(40).CellType = TextCellType33
        Me.spr_ActingList_Sheet1.Columns.Get(40).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(40).Label = "퇴원일자"
        Me.spr_ActingList_Sheet1.Columns.Get(40).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(40).Tag = "퇴원일자"
        Me.spr_ActingList_Sheet1.Columns.Get(40).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(41).CellType = TextCellType34
        Me.spr_ActingList_Sheet1.Columns.Get(41).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(41).Label = "유형"
        Me.spr_ActingList_Sheet1.Columns.Get(41).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(41).Tag = "유형"
        Me.spr_ActingList_Sheet1.Columns.Get(41).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(41).Width = 21.0!
        Me.spr_ActingList_Sheet1.Columns.Get(42).CellType = TextCellType35
        Me.spr_ActingList_Sheet1.Columns.Get(42).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(42).Label = "진"
        Me.spr_ActingList_Sheet1.Columns.Get(42).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(42).Tag = "진"
        Me.spr_ActingList_Sheet1.Columns.Get(42).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(42).Width = 21.0!
        Me.spr_ActingList_Sheet1.Columns.Get(43).CellType = TextCellType36
        Me.spr_ActingList_Sheet1.Columns.Get(43).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(43).Label = "주민번호"
        Me.spr_ActingList_Sheet1.Columns.Get(43).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(43).Tag = "주민번호"
        Me.spr_ActingList_Sheet1.Columns.Get(43).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(44).CellType = TextCellType37
        Me.spr_ActingList_Sheet1.Columns.Get(44).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(44).Label = "병실"
        Me.spr_ActingList_Sheet1.Columns.Get(44).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(44).Tag = "병실"
        Me.spr_ActingList_Sheet1.Columns.Get(44).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(45).CellType = TextCellType38
        Me.spr_ActingList_Sheet1.Columns.Get(45).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(45).Label = "구"
        Me.spr_ActingList_Sheet1.Columns.Get(45).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(45).Tag = "구"
        Me.spr_ActingList_Sheet1.Columns.Get(45).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(45).Width = 30.0!
        Me.spr_ActingList_Sheet1.Columns.Get(46).CellType = TextCellType39
        Me.spr_ActingList_Sheet1.Columns.Get(46).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(46).Label = "Act"
        Me.spr_ActingList_Sheet1.Columns.Get(46).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(46).Tag = "Act"
        Me.spr_ActingList_Sheet1.Columns.Get(46).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(46).Width = 33.0!
        Me.spr_ActingList_Sheet1.Columns.Get(47).CellType = TextCellType40
        Me.spr_ActingList_Sheet1.Columns.Get(47).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(47).Label = "actUser"
        Me.spr_ActingList_Sheet1.Columns.Get(47).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(47).Tag = "actUser"
        Me.spr_ActingList_Sheet1.Columns.Get(47).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(48).CellType = TextCellType41
        Me.spr_ActingList_Sheet1.Columns.Get(48).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(48).Label = "actDate"
        Me.spr_ActingList_Sheet1.Columns.Get(48).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(48).Tag = "actDate"
        Me.spr_ActingList_Sheet1.Columns.Get(48).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(49).CellType = TextCellType42
        Me.spr_ActingList_Sheet1.Columns.Get(49).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(49).Label = "Dup"
        Me.spr_ActingList_Sheet1.Columns.Get(49).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(49).Tag = "Dup"
        Me.spr_ActingList_Sheet1.Columns.Get(49).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(49).Width = 35.0!
        Me.spr_ActingList_Sheet1.Columns.Get(50).CellType = TextCellType43
        Me.spr_ActingList_Sheet1.Columns.Get(50).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(50).Label = "mdAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(50).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(50).Tag = "mdAuto"
        Me.spr_ActingList_Sheet1.Columns.Get(50).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(51).CellType = TextCellType44
        Me.spr_ActingList_Sheet1.Columns.Get(51).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(51).Label = "check1"
        Me.spr_ActingList_Sheet1.Columns.Get(51).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(51).Tag = "check1"
        Me.spr_ActingList_Sheet1.Columns.Get(51).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(51).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(52).CellType = TextCellType45
        Me.spr_ActingList_Sheet1.Columns.Get(52).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(52).Label = "check2"
        Me.spr_ActingList_Sheet1.Columns.Get(52).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(52).Tag = "check2"
        Me.spr_ActingList_Sheet1.Columns.Get(52).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(52).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(53).CellType = TextCellType46
        Me.spr_ActingList_Sheet1.Columns.Get(53).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(53).Label = "check3"
        Me.spr_ActingList_Sheet1.Columns.Get(53).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(53).Tag = "check3"
        Me.spr_ActingList_Sheet1.Columns.Get(53).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(53).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(54).CellType = TextCellType47
        Me.spr_ActingList_Sheet1.Columns.Get(54).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(54).Label = "check4"
        Me.spr_ActingList_Sheet1.Columns.Get(54).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(54).Tag = "check4"
        Me.spr_ActingList_Sheet1.Columns.Get(54).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(54).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(55).CellType = TextCellType48
        Me.spr_ActingList_Sheet1.Columns.Get(55).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(55).Label = "check5"
        Me.spr_ActingList_Sheet1.Columns.Get(55).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(55).Tag = "check5"
        Me.spr_ActingList_Sheet1.Columns.Get(55).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(55).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(56).CellType = TextCellType49
        Me.spr_ActingList_Sheet1.Columns.Get(56).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(56).Label = "check6"
        Me.spr_ActingList_Sheet1.Columns.Get(56).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(56).Tag = "check6"
        Me.spr_ActingList_Sheet1.Columns.Get(56).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(56).Width = 29.0!
        Me.spr_ActingList_Sheet1.Columns.Get(57).CellType = TextCellType50
        Me.spr_ActingList_Sheet1.Columns.Get(57).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(57).Label = "용법코드"
        Me.spr_ActingList_Sheet1.Columns.Get(57).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(57).Tag = "용법코드"
        Me.spr_ActingList_Sheet1.Columns.Get(57).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(58).CellType = TextCellType51
        Me.spr_ActingList_Sheet1.Columns.Get(58).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(58).Label = "oHaesu"
        Me.spr_ActingList_Sheet1.Columns.Get(58).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(58).Tag = "oHaesu"
        Me.spr_ActingList_Sheet1.Columns.Get(58).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.Columns.Get(59).CellType = TextCellType52
        Me.spr_ActingList_Sheet1.Columns.Get(59).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet1.Columns.Get(59).Label = "oYongbup"
        Me.spr_ActingList_Sheet1.Columns.Get(59).Locked = True
        Me.spr_ActingList_Sheet1.Columns.Get(59).Tag = "oYongbup"
        Me.spr_ActingList_Sheet1.Columns.Get(59).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.FrozenColumnCount = 7
        Me.spr_ActingList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_ActingList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_ActingList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_ActingList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_ActingList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_ActingList_Sheet2
        '
        Me.spr_ActingList_Sheet2.Reset()
        Me.spr_ActingList_Sheet2.SheetName = "출력"
        '  데이터 모델을 설정합니다.
        Me.spr_ActingList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_ActingList_Sheet2.ColumnCount = 59
        Me.spr_ActingList_Sheet2.RowCount = 50
        Me.spr_ActingList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_ActingList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "성별 / 나이"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "용법"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "참고사항"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "일"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 14).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 15).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 16).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 17).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 18).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 19).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 20).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 21).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 22).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 23).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 24).Value = "C"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 25).Value = "간호사"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 26).Value = "시간"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 27).Value = "user"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 55).Value = "항"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 56).Value = "목"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 57).Value = "횟수"
        Me.spr_ActingList_Sheet2.ColumnHeader.Cells.Get(0, 58).Value = "User"
        Me.spr_ActingList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ColumnHeader.Rows.Get(0).Height = 34.0!
        Me.spr_ActingList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(0).Label = "병실"
        Me.spr_ActingList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(0).Width = 57.0!
        Me.spr_ActingList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(1).Label = "차트번호"
        Me.spr_ActingList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(1).Width = 4.0!
        Me.spr_ActingList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(2).Label = "수진자"
        Me.spr_ActingList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(2).Width = 77.0!
        Me.spr_ActingList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(3).Label = "성별 / 나이"
        Me.spr_ActingList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(3).Width = 49.0!
        Me.spr_ActingList_Sheet2.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(203, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(4).Label = "코드"
        Me.spr_ActingList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(4).Width = 87.0!
        Me.spr_ActingList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(5).Label = "명칭"
        Me.spr_ActingList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(5).Width = 200.0!
        Me.spr_ActingList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(6).Label = "용법"
        Me.spr_ActingList_Sheet2.Columns.Get(6).Tag = "용법"
        Me.spr_ActingList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(6).Width = 100.0!
        Me.spr_ActingList_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(7).Label = "참고사항"
        Me.spr_ActingList_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(7).Width = 110.0!
        Me.spr_ActingList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_ActingList_Sheet2.Columns.Get(8).Label = "일"
        Me.spr_ActingList_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(8).Width = 40.0!
        CheckBoxCellType8.TextFalse = "0"
        CheckBoxCellType8.TextIndeterminate = "0"
        CheckBoxCellType8.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(9).CellType = CheckBoxCellType8
        Me.spr_ActingList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(9).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(9).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(10).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(11).CellType = TextCellType53
        Me.spr_ActingList_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(11).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(11).Width = 40.0!
        CheckBoxCellType9.TextFalse = "0"
        CheckBoxCellType9.TextIndeterminate = "0"
        CheckBoxCellType9.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(12).CellType = CheckBoxCellType9
        Me.spr_ActingList_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(12).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(12).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(13).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(14).CellType = TextCellType54
        Me.spr_ActingList_Sheet2.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(14).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(14).Width = 40.0!
        CheckBoxCellType10.TextFalse = "0"
        CheckBoxCellType10.TextIndeterminate = "0"
        CheckBoxCellType10.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(15).CellType = CheckBoxCellType10
        Me.spr_ActingList_Sheet2.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(15).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(15).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(16).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(16).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(17).CellType = TextCellType55
        Me.spr_ActingList_Sheet2.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(17).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(17).Width = 40.0!
        CheckBoxCellType11.TextFalse = "0"
        CheckBoxCellType11.TextIndeterminate = "0"
        CheckBoxCellType11.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(18).CellType = CheckBoxCellType11
        Me.spr_ActingList_Sheet2.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(18).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(18).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(19).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(19).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(20).CellType = TextCellType56
        Me.spr_ActingList_Sheet2.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(20).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(20).Width = 40.0!
        CheckBoxCellType12.TextFalse = "0"
        CheckBoxCellType12.TextIndeterminate = "0"
        CheckBoxCellType12.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(21).CellType = CheckBoxCellType12
        Me.spr_ActingList_Sheet2.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(21).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(21).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(22).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(22).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(23).CellType = TextCellType57
        Me.spr_ActingList_Sheet2.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(23).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(23).Width = 40.0!
        CheckBoxCellType13.TextFalse = "0"
        CheckBoxCellType13.TextIndeterminate = "0"
        CheckBoxCellType13.TextTrue = "1"
        Me.spr_ActingList_Sheet2.Columns.Get(24).CellType = CheckBoxCellType13
        Me.spr_ActingList_Sheet2.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(24).Label = "C"
        Me.spr_ActingList_Sheet2.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(24).Width = 16.0!
        Me.spr_ActingList_Sheet2.Columns.Get(25).BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.spr_ActingList_Sheet2.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_ActingList_Sheet2.Columns.Get(25).Label = "간호사"
        Me.spr_ActingList_Sheet2.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(26).CellType = TextCellType58
        Me.spr_ActingList_Sheet2.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(26).Label = "시간"
        Me.spr_ActingList_Sheet2.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_ActingList_Sheet2.Columns.Get(26).Width = 40.0!
        Me.spr_ActingList_Sheet2.Columns.Get(27).Label = "user"
        Me.spr_ActingList_Sheet2.Columns.Get(27).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(28).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(29).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(30).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(31).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(32).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(33).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(34).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(35).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(36).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(37).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(38).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(39).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(40).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(41).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(42).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(43).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(44).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(45).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(46).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(47).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(48).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(49).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(50).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(51).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(52).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(53).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(54).Visible = False
        Me.spr_ActingList_Sheet2.Columns.Get(55).Label = "항"
        Me.spr_ActingList_Sheet2.Columns.Get(55).Width = 30.0!
        Me.spr_ActingList_Sheet2.Columns.Get(56).Label = "목"
        Me.spr_ActingList_Sheet2.Columns.Get(56).Width = 30.0!
        Me.spr_ActingList_Sheet2.Columns.Get(57).Label = "횟수"
        Me.spr_ActingList_Sheet2.Columns.Get(57).Width = 32.0!
        Me.spr_ActingList_Sheet2.Columns.Get(58).CellType = TextCellType59
        Me.spr_ActingList_Sheet2.Columns.Get(58).Label = "User"
        Me.spr_ActingList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_ActingList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.spr_ActingList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_ActingList_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_ActingList_Sheet2.SheetCornerStyle.Locked = False
        Me.spr_ActingList_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_ActingList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_ActingList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Inherit
        Me.spr_ActingList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 845)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1264, 17)
        Me.Bar.TabIndex = 82
        Me.Bar.Text = "ProgressBarX1"
        '
        'mtxtTime
        '
        Me.mtxtTime.Location = New System.Drawing.Point(474, 113)
        Me.mtxtTime.Mask = "##:##"
        Me.mtxtTime.Name = "mtxtTime"
        Me.mtxtTime.Size = New System.Drawing.Size(44, 21)
        Me.mtxtTime.TabIndex = 86
        Me.mtxtTime.Text = "1200"
        Me.mtxtTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.mtxtTime.Visible = False
        '
        'frmBatchActing
        '
        Me.ClientSize = New System.Drawing.Size(1264, 862)
        Me.Controls.Add(Me.mtxtTime)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.spr_ActingList)
        Me.Controls.Add(Me.PanelEx2)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frmBatchActing"
        Me.Text = "병동별 Acting(사용안함)"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp_toyak.ResumeLayout(False)
        Me.grp_toyak.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.ActingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_ActingList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_ActingList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_ActingList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
