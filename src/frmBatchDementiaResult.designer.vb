Partial Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer11 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer12 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer13 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchDementiaResult))
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.chkNotTewon = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.com_group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_Weibgu1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_Weibgu2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.dt_eYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.tab_Main = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.spr_Result = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Result_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Tab_ItemResult = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.spr_List = New FarPoint.Win.Spread.FpSpread()
        Me.spr_List_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Tab_ItemList = New DevComponents.DotNetBar.SuperTabItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.List = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_ResultDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tab_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_Main.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        CType(Me.spr_Result, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Result_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer8
        '
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.PictureZoomEffect = False
        EnhancedRowHeaderRenderer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer8.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer9
        '
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.PictureZoomEffect = False
        EnhancedRowHeaderRenderer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer9.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer10
        '
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.PictureZoomEffect = False
        EnhancedRowHeaderRenderer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer10.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer11
        '
        EnhancedRowHeaderRenderer11.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer11.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer11.Name = "EnhancedRowHeaderRenderer11"
        EnhancedRowHeaderRenderer11.PictureZoomEffect = False
        EnhancedRowHeaderRenderer11.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer11.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer11.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer12
        '
        EnhancedRowHeaderRenderer12.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer12.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer12.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer12.Name = "EnhancedRowHeaderRenderer12"
        EnhancedRowHeaderRenderer12.PictureZoomEffect = False
        EnhancedRowHeaderRenderer12.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer12.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer12.ZoomFactor = 1.0!
        '
        'EnhancedRowHeaderRenderer13
        '
        EnhancedRowHeaderRenderer13.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer13.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer13.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer13.Name = "EnhancedRowHeaderRenderer13"
        EnhancedRowHeaderRenderer13.PictureZoomEffect = False
        EnhancedRowHeaderRenderer13.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer13.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer13.ZoomFactor = 1.0!
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx2.Controls.Add(Me.chkNotTewon)
        Me.PanelEx2.Controls.Add(Me.com_bydong2)
        Me.PanelEx2.Controls.Add(Me.com_group)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.com_bydong)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.GroupPanel2)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.dt_eYmd)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.Controls.Add(Me.dt_sYmd)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.btn_mSearch)
        Me.PanelEx2.Controls.Add(Me.btn_mExit)
        Me.PanelEx2.Controls.Add(Me.btn_mExcel)
        Me.PanelEx2.Controls.Add(Me.btn_mPrint)
        Me.PanelEx2.Controls.Add(Me.btn_mCancel)
        Me.PanelEx2.Controls.Add(Me.btn_mSave)
        Me.PanelEx2.Controls.Add(Me.com_saup)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.lab_saup)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1280, 58)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 79
        '
        'chkNotTewon
        '
        Me.chkNotTewon.AutoSize = True
        Me.chkNotTewon.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNotTewon.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNotTewon.Location = New System.Drawing.Point(691, 33)
        Me.chkNotTewon.Name = "chkNotTewon"
        Me.chkNotTewon.Size = New System.Drawing.Size(101, 18)
        Me.chkNotTewon.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNotTewon.TabIndex = 92
        Me.chkNotTewon.Text = "퇴원환자제외"
        Me.chkNotTewon.TextColor = System.Drawing.Color.Maroon
        Me.chkNotTewon.Visible = False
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
        Me.com_bydong2.Location = New System.Drawing.Point(147, 5)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(94, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_bydong2.TabIndex = 91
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
        Me.com_group.Location = New System.Drawing.Point(387, 5)
        Me.com_group.Name = "com_group"
        Me.com_group.Size = New System.Drawing.Size(91, 22)
        Me.com_group.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_group.TabIndex = 61
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(309, 7)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(79, 18)
        Me.LabelX3.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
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
        Me.com_bydong.Location = New System.Drawing.Point(52, 5)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(94, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        Me.LabelX1.Location = New System.Drawing.Point(6, 7)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 60
        Me.LabelX1.Text = "병동"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.rb_Weibgu1)
        Me.GroupPanel2.Controls.Add(Me.rb_Weibgu2)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(56, 31)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(130, 21)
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
        Me.GroupPanel2.TabIndex = 68
        '
        'rb_Weibgu1
        '
        Me.rb_Weibgu1.AutoSize = True
        Me.rb_Weibgu1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_Weibgu1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_Weibgu1.Checked = True
        Me.rb_Weibgu1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_Weibgu1.CheckValue = "Y"
        Me.rb_Weibgu1.Location = New System.Drawing.Point(6, -2)
        Me.rb_Weibgu1.Name = "rb_Weibgu1"
        Me.rb_Weibgu1.Size = New System.Drawing.Size(51, 18)
        Me.rb_Weibgu1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rb_Weibgu1.TabIndex = 65
        Me.rb_Weibgu1.Text = "입원"
        '
        'rb_Weibgu2
        '
        Me.rb_Weibgu2.AutoSize = True
        Me.rb_Weibgu2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_Weibgu2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_Weibgu2.Location = New System.Drawing.Point(66, -2)
        Me.rb_Weibgu2.Name = "rb_Weibgu2"
        Me.rb_Weibgu2.Size = New System.Drawing.Size(51, 18)
        Me.rb_Weibgu2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rb_Weibgu2.TabIndex = 65
        Me.rb_Weibgu2.Text = "외래"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(250, 30)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(209, 21)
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
        Me.GroupPanel1.TabIndex = 68
        '
        'rb_sort3
        '
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(126, -2)
        Me.rb_sort3.Name = "rb_sort3"
        Me.rb_sort3.Size = New System.Drawing.Size(74, 18)
        Me.rb_sort3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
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
        Me.rb_sort1.Location = New System.Drawing.Point(0, -2)
        Me.rb_sort1.Name = "rb_sort1"
        Me.rb_sort1.Size = New System.Drawing.Size(51, 18)
        Me.rb_sort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rb_sort1.TabIndex = 65
        Me.rb_sort1.Text = "병동"
        '
        'rb_sort2
        '
        Me.rb_sort2.AutoSize = True
        Me.rb_sort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort2.Location = New System.Drawing.Point(53, -2)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(200, 33)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(54, 18)
        Me.LabelX2.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 60
        Me.LabelX2.Text = "정렬"
        '
        'dt_eYmd
        '
        '
        '
        '
        Me.dt_eYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_eYmd.ButtonDropDown.Visible = True
        Me.dt_eYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dt_eYmd.IsPopupCalendarOpen = False
        Me.dt_eYmd.Location = New System.Drawing.Point(675, 5)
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
        Me.dt_eYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dt_eYmd.TabIndex = 62
        Me.dt_eYmd.Visible = False
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(661, 7)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(14, 16)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "-"
        Me.LabelX6.Visible = False
        '
        'dt_sYmd
        '
        '
        '
        '
        Me.dt_sYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_sYmd.ButtonDropDown.Visible = True
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Far
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(543, 5)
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
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dt_sYmd.TabIndex = 62
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(484, 7)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 18)
        Me.LabelX5.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "해당월"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(820, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mSearch.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61442)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 85
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1200, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(75, 45)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mExit.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61457)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 90
        Me.btn_mExit.Text = "종료"
        '
        'btn_mExcel
        '
        Me.btn_mExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExcel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExcel.Location = New System.Drawing.Point(1124, 5)
        Me.btn_mExcel.Name = "btn_mExcel"
        Me.btn_mExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExcel.Size = New System.Drawing.Size(75, 45)
        Me.btn_mExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mExcel.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61474)
        Me.btn_mExcel.SymbolSize = 15.0!
        Me.btn_mExcel.TabIndex = 86
        Me.btn_mExcel.Text = "엑셀"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(1048, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 45)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mPrint.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61487)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 87
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mCancel.Location = New System.Drawing.Point(972, 5)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mCancel.Size = New System.Drawing.Size(75, 45)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mCancel.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61470)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 88
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSave.Location = New System.Drawing.Point(896, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSave.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btn_mSave.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61639)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 89
        Me.btn_mSave.Text = "저장"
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
        Me.com_saup.Location = New System.Drawing.Point(69, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.com_saup.TabIndex = 84
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(5, 32)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(54, 18)
        Me.LabelX4.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 83
        Me.LabelX4.Text = "구분"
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
        Me.lab_saup.Symbol = "" & Global.Microsoft.VisualBasic.ChrW(61658)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 83
        Me.lab_saup.Text = "사업자"
        '
        'tab_Main
        '
        '
        '
        '
        '
        '
        '
        '
        Me.tab_Main.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tab_Main.ControlBox.MenuBox.Name = ""
        Me.tab_Main.ControlBox.Name = ""
        Me.tab_Main.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tab_Main.ControlBox.MenuBox, Me.tab_Main.ControlBox.CloseBox})
        Me.tab_Main.Controls.Add(Me.SuperTabControlPanel1)
        Me.tab_Main.Controls.Add(Me.SuperTabControlPanel2)
        Me.tab_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_Main.Location = New System.Drawing.Point(0, 58)
        Me.tab_Main.Name = "tab_Main"
        Me.tab_Main.ReorderTabsEnabled = True
        Me.tab_Main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tab_Main.SelectedTabIndex = 0
        Me.tab_Main.Size = New System.Drawing.Size(1280, 587)
        Me.tab_Main.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tab_Main.TabIndex = 84
        Me.tab_Main.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tab_ItemResult, Me.Tab_ItemList})
        Me.tab_Main.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.Bar)
        Me.SuperTabControlPanel1.Controls.Add(Me.spr_Result)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(1280, 559)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.Tab_ItemResult
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 543)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1280, 16)
        Me.Bar.TabIndex = 1
        Me.Bar.Text = "ProgressBarX1"
        '
        'spr_Result
        '
        Me.spr_Result.AccessibleDescription = "spr_Result, Sheet1, Row 0, Column 0, "
        Me.spr_Result.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_Result.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_Result.EditModeReplace = True
        Me.spr_Result.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_Result.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Result.HorizontalScrollBar.Name = ""
        Me.spr_Result.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_Result.HorizontalScrollBar.TabIndex = 92
        Me.spr_Result.Location = New System.Drawing.Point(0, 0)
        Me.spr_Result.Name = "spr_Result"
        Me.spr_Result.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Result_Sheet1})
        Me.spr_Result.Size = New System.Drawing.Size(1280, 559)
        Me.spr_Result.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Result.TabIndex = 0
        Me.spr_Result.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Result.VerticalScrollBar.Name = ""
        Me.spr_Result.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_Result.VerticalScrollBar.TabIndex = 93
        '
        'spr_Result_Sheet1
        '
        Me.spr_Result_Sheet1.Reset()
        Me.spr_Result_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_Result_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Result_Sheet1.ColumnCount = 31
        Me.spr_Result_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_Result_Sheet1.RowCount = 50
        Me.spr_Result_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spr_Result_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Result_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Result_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "입원일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "외/입"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "담당자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 9).ColumnSpan = 3
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "결과값"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "종료일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "USER"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 15).ColumnSpan = 6
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "최근결과값"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 21).ColumnSpan = 6
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "이전결과값"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "사업자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 28).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "AUTO"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "itAuto"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 30).RowSpan = 2
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "jrAuto"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "MMSE"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "CDR"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "GDS"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "auto"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "MMSE"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "CDR"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "GDS"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "시작일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 19).Value = "종료일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 20).Value = "USER"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 21).Value = "MMSE"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 22).Value = "CDR"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 23).Value = "GDS"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 24).Value = "시작일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 25).Value = "종료일자"
        Me.spr_Result_Sheet1.ColumnHeader.Cells.Get(1, 26).Value = "USER"
        Me.spr_Result_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Result_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr_Result_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_Result_Sheet1.Columns.Get(0).Width = 55.0!
        Me.spr_Result_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr_Result_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_Result_Sheet1.Columns.Get(1).Width = 74.0!
        Me.spr_Result_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.spr_Result_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.spr_Result_Sheet1.Columns.Get(2).Width = 71.0!
        Me.spr_Result_Sheet1.Columns.Get(3).CellType = TextCellType4
        Me.spr_Result_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(3).Tag = "성"
        Me.spr_Result_Sheet1.Columns.Get(3).Width = 27.0!
        Me.spr_Result_Sheet1.Columns.Get(4).CellType = TextCellType5
        Me.spr_Result_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(4).Tag = "나이"
        Me.spr_Result_Sheet1.Columns.Get(4).Width = 38.0!
        Me.spr_Result_Sheet1.Columns.Get(5).CellType = TextCellType6
        Me.spr_Result_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.spr_Result_Sheet1.Columns.Get(5).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(6).CellType = TextCellType12
        Me.spr_Result_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(6).Tag = "외/입"
        Me.spr_Result_Sheet1.Columns.Get(6).Width = 38.0!
        Me.spr_Result_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.TimeDefault = New Date(2021, 11, 17, 13, 5, 7, 0)
        Me.spr_Result_Sheet1.Columns.Get(7).CellType = DateTimeCellType1
        Me.spr_Result_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(7).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(7).Tag = "검사일자"
        Me.spr_Result_Sheet1.Columns.Get(7).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_Result_Sheet1.Columns.Get(8).CellType = TextCellType13
        Me.spr_Result_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Result_Sheet1.Columns.Get(8).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(8).Tag = "담당자"
        Me.spr_Result_Sheet1.Columns.Get(8).Width = 80.0!
        Me.spr_Result_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_Result_Sheet1.Columns.Get(9).CellType = TextCellType7
        Me.spr_Result_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(9).Label = "MMSE"
        Me.spr_Result_Sheet1.Columns.Get(9).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(9).Tag = "MMSE"
        Me.spr_Result_Sheet1.Columns.Get(9).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_Result_Sheet1.Columns.Get(10).CellType = TextCellType8
        Me.spr_Result_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(10).Label = "CDR"
        Me.spr_Result_Sheet1.Columns.Get(10).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(10).Tag = "CDR"
        Me.spr_Result_Sheet1.Columns.Get(10).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_Result_Sheet1.Columns.Get(11).CellType = TextCellType9
        Me.spr_Result_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(11).Label = "GDS"
        Me.spr_Result_Sheet1.Columns.Get(11).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(11).Tag = "GDS"
        Me.spr_Result_Sheet1.Columns.Get(11).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2021, 11, 17, 13, 5, 7, 0)
        Me.spr_Result_Sheet1.Columns.Get(12).CellType = DateTimeCellType2
        Me.spr_Result_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(12).Locked = False
        Me.spr_Result_Sheet1.Columns.Get(12).Tag = "종료일자"
        Me.spr_Result_Sheet1.Columns.Get(12).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(13).CellType = TextCellType10
        Me.spr_Result_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Result_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(13).Tag = "USER"
        Me.spr_Result_Sheet1.Columns.Get(13).Width = 43.0!
        Me.spr_Result_Sheet1.Columns.Get(14).Label = "auto"
        Me.spr_Result_Sheet1.Columns.Get(14).Tag = "auto"
        Me.spr_Result_Sheet1.Columns.Get(14).Width = 0.0!
        Me.spr_Result_Sheet1.Columns.Get(15).CellType = TextCellType11
        Me.spr_Result_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(15).Label = "MMSE"
        Me.spr_Result_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(15).Tag = "MMSE_"
        Me.spr_Result_Sheet1.Columns.Get(15).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(16).CellType = TextCellType14
        Me.spr_Result_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(16).Label = "CDR"
        Me.spr_Result_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(16).Tag = "CDR_"
        Me.spr_Result_Sheet1.Columns.Get(16).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(17).CellType = TextCellType15
        Me.spr_Result_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(17).Label = "GDS"
        Me.spr_Result_Sheet1.Columns.Get(17).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(17).Tag = "GDS_"
        Me.spr_Result_Sheet1.Columns.Get(17).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(18).CellType = TextCellType16
        Me.spr_Result_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(18).Label = "시작일자"
        Me.spr_Result_Sheet1.Columns.Get(18).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(18).Tag = "시작일자_"
        Me.spr_Result_Sheet1.Columns.Get(18).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(19).CellType = TextCellType17
        Me.spr_Result_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(19).Label = "종료일자"
        Me.spr_Result_Sheet1.Columns.Get(19).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(19).Tag = "종료일자_"
        Me.spr_Result_Sheet1.Columns.Get(19).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(20).CellType = TextCellType18
        Me.spr_Result_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(20).Label = "USER"
        Me.spr_Result_Sheet1.Columns.Get(20).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(20).Tag = "USER_"
        Me.spr_Result_Sheet1.Columns.Get(21).CellType = TextCellType19
        Me.spr_Result_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(21).Label = "MMSE"
        Me.spr_Result_Sheet1.Columns.Get(21).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(21).Tag = "MMSE."
        Me.spr_Result_Sheet1.Columns.Get(21).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(22).CellType = TextCellType20
        Me.spr_Result_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(22).Label = "CDR"
        Me.spr_Result_Sheet1.Columns.Get(22).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(22).Tag = "CDR."
        Me.spr_Result_Sheet1.Columns.Get(22).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(23).CellType = TextCellType21
        Me.spr_Result_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Result_Sheet1.Columns.Get(23).Label = "GDS"
        Me.spr_Result_Sheet1.Columns.Get(23).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(23).Tag = "GDS."
        Me.spr_Result_Sheet1.Columns.Get(23).Width = 50.0!
        Me.spr_Result_Sheet1.Columns.Get(24).CellType = TextCellType22
        Me.spr_Result_Sheet1.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(24).Label = "시작일자"
        Me.spr_Result_Sheet1.Columns.Get(24).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(24).Tag = "시작일자."
        Me.spr_Result_Sheet1.Columns.Get(24).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(25).CellType = TextCellType23
        Me.spr_Result_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(25).Label = "종료일자"
        Me.spr_Result_Sheet1.Columns.Get(25).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(25).Tag = "종료일자."
        Me.spr_Result_Sheet1.Columns.Get(25).Width = 85.0!
        Me.spr_Result_Sheet1.Columns.Get(26).CellType = TextCellType24
        Me.spr_Result_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(26).Label = "USER"
        Me.spr_Result_Sheet1.Columns.Get(26).Locked = True
        Me.spr_Result_Sheet1.Columns.Get(26).Tag = "USER."
        Me.spr_Result_Sheet1.Columns.Get(27).Tag = "사업자"
        Me.spr_Result_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.Columns.Get(28).Tag = "Auto"
        Me.spr_Result_Sheet1.Columns.Get(28).Width = 61.0!
        Me.spr_Result_Sheet1.Columns.Get(29).Tag = "itAuto"
        Me.spr_Result_Sheet1.Columns.Get(29).Width = 61.0!
        Me.spr_Result_Sheet1.Columns.Get(30).Tag = "jrAuto"
        Me.spr_Result_Sheet1.DisplayZero = False
        Me.spr_Result_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Result_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer13
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Result_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Result_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Result_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Result_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Result_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Result_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Result_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Result_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Result_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Tab_ItemResult
        '
        Me.Tab_ItemResult.AttachedControl = Me.SuperTabControlPanel1
        Me.Tab_ItemResult.GlobalItem = False
        Me.Tab_ItemResult.Name = "Tab_ItemResult"
        Me.Tab_ItemResult.Text = "결과등록"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.spr_List)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(1280, 559)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.Tab_ItemList
        '
        'spr_List
        '
        Me.spr_List.AccessibleDescription = "spr_List, Sheet1, Row 0, Column 0,  "
        Me.spr_List.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_List.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_List.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_List.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_List.HorizontalScrollBar.Name = ""
        Me.spr_List.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.spr_List.HorizontalScrollBar.TabIndex = 30
        Me.spr_List.Location = New System.Drawing.Point(0, 0)
        Me.spr_List.Name = "spr_List"
        Me.spr_List.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_List_Sheet1})
        Me.spr_List.Size = New System.Drawing.Size(1280, 559)
        Me.spr_List.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_List.TabIndex = 1
        Me.spr_List.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_List.VerticalScrollBar.Name = ""
        Me.spr_List.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.spr_List.VerticalScrollBar.TabIndex = 31
        '
        'spr_List_Sheet1
        '
        Me.spr_List_Sheet1.Reset()
        Me.spr_List_Sheet1.SheetName = "Sheet1"
        'Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_List_Sheet1.ColumnCount = 18
        Me.spr_List_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_List_Sheet1.RowCount = 50
        Me.spr_List_Sheet1.Cells.Get(0, 0).Value = " "
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_List_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 5).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "입원일자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 6).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "외/입"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 7).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사일자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 8).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "담당자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 9).ColumnSpan = 3
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "결과값"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 12).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "종료일자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "USER"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "AUTO"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 15).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "사업자"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "itAuto"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "jrAuto"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "MMSE"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "CDR"
        Me.spr_List_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "GDS"
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_List_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(0).Locked = True
        Me.spr_List_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_List_Sheet1.Columns.Get(0).Width = 89.0!
        Me.spr_List_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(1).Locked = True
        Me.spr_List_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_List_Sheet1.Columns.Get(1).Width = 98.0!
        Me.spr_List_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(2).Locked = True
        Me.spr_List_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.spr_List_Sheet1.Columns.Get(2).Width = 71.0!
        Me.spr_List_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(3).Locked = True
        Me.spr_List_Sheet1.Columns.Get(3).Tag = "성"
        Me.spr_List_Sheet1.Columns.Get(3).Width = 27.0!
        Me.spr_List_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(4).Locked = True
        Me.spr_List_Sheet1.Columns.Get(4).Tag = "나이"
        Me.spr_List_Sheet1.Columns.Get(4).Width = 38.0!
        Me.spr_List_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(5).Locked = True
        Me.spr_List_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.spr_List_Sheet1.Columns.Get(5).Width = 90.0!
        Me.spr_List_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(6).Locked = True
        Me.spr_List_Sheet1.Columns.Get(6).Tag = "외/입"
        Me.spr_List_Sheet1.Columns.Get(6).Width = 48.0!
        Me.spr_List_Sheet1.Columns.Get(7).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(7).Locked = True
        Me.spr_List_Sheet1.Columns.Get(7).Tag = "검사일자"
        Me.spr_List_Sheet1.Columns.Get(7).Width = 90.0!
        Me.spr_List_Sheet1.Columns.Get(8).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(8).Locked = True
        Me.spr_List_Sheet1.Columns.Get(8).Tag = "담당자"
        Me.spr_List_Sheet1.Columns.Get(9).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(9).Label = "MMSE"
        Me.spr_List_Sheet1.Columns.Get(9).Locked = True
        Me.spr_List_Sheet1.Columns.Get(9).Tag = "MMSE"
        Me.spr_List_Sheet1.Columns.Get(10).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(10).Label = "CDR"
        Me.spr_List_Sheet1.Columns.Get(10).Locked = True
        Me.spr_List_Sheet1.Columns.Get(10).Tag = "CDR"
        Me.spr_List_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_List_Sheet1.Columns.Get(11).Label = "GDS"
        Me.spr_List_Sheet1.Columns.Get(11).Locked = True
        Me.spr_List_Sheet1.Columns.Get(11).Tag = "GDS"
        Me.spr_List_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(210, Byte), Integer))
        Me.spr_List_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(12).Locked = True
        Me.spr_List_Sheet1.Columns.Get(12).Tag = "종료일자"
        Me.spr_List_Sheet1.Columns.Get(12).Width = 90.0!
        Me.spr_List_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(13).Tag = "USER"
        Me.spr_List_Sheet1.Columns.Get(13).Width = 0.0!
        Me.spr_List_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_List_Sheet1.Columns.Get(14).Tag = "AUTO"
        Me.spr_List_Sheet1.Columns.Get(14).Width = 0.0!
        Me.spr_List_Sheet1.Columns.Get(15).Tag = "사업자"
        Me.spr_List_Sheet1.Columns.Get(15).Width = 0.0!
        Me.spr_List_Sheet1.Columns.Get(16).Tag = "itAuto"
        Me.spr_List_Sheet1.Columns.Get(16).Width = 0.0!
        Me.spr_List_Sheet1.Columns.Get(17).Tag = "jrAuto"
        Me.spr_List_Sheet1.Columns.Get(17).Width = 0.0!
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_List_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_List_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_List_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_List_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_List_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_List_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_List_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Tab_ItemList
        '
        Me.Tab_ItemList.AttachedControl = Me.SuperTabControlPanel2
        Me.Tab_ItemList.GlobalItem = False
        Me.Tab_ItemList.Name = "Tab_ItemList"
        Me.Tab_ItemList.Text = "리스트조회"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.List})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(712, 121)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(75, 27)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.ContextMenuBar1.TabIndex = 88
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'List
        '
        Me.List.AutoExpandOnClick = True
        Me.List.Name = "List"
        Me.List.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_ResultDelete})
        Me.List.Text = "ButtonItem1"
        '
        'btn_ResultDelete
        '
        Me.btn_ResultDelete.Name = "btn_ResultDelete"
        Me.btn_ResultDelete.Text = "결과삭제"
        '
        'frmBatchDementiaResult
        '
        Me.ClientSize = New System.Drawing.Size(1280, 645)
        Me.Controls.Add(Me.ContextMenuBar1)
        Me.Controls.Add(Me.tab_Main)
        Me.Controls.Add(Me.PanelEx2)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBatchDementiaResult"
        Me.Text = "치매검사 결과등록"
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tab_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_Main.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        CType(Me.spr_Result, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Result_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        CType(Me.spr_List, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_List_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
