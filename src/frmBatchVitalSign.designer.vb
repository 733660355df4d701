Partial Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ComplexBorderSide1 As FarPoint.Win.ComplexBorderSide = New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None)
        Dim ComplexBorder3 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(ComplexBorderSide1)
        Dim CheckBoxCellType725 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType726 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchVitalSign))
        Dim TextCellType860 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType861 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType862 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType863 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType864 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType865 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType866 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType867 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType868 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType869 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.btnNewSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExcel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.cmbcHangSetting = New cspControls.ComboCheckList()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dtpTime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnListPrint = New DevComponents.DotNetBar.ButtonX()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.chk_VsLastList = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.com_Nurse = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_hTime = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.열위치변경 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.삭제 = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_조회 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_출력 = New FarPoint.Win.Spread.SheetView()
        Me.FlyoutListHeight = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.pnlListHeight = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sliderHeight = New DevComponents.DotNetBar.Controls.Slider()
        Me.PanelEx4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dtpTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctms.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_조회, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_출력, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlListHeight.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.btnNewSave)
        Me.PanelEx4.Controls.Add(Me.btn_mExcel)
        Me.PanelEx4.Controls.Add(Me.btn_mSearch)
        Me.PanelEx4.Controls.Add(Me.btnSetting)
        Me.PanelEx4.Controls.Add(Me.cmbcHangSetting)
        Me.PanelEx4.Controls.Add(Me.LabelX3)
        Me.PanelEx4.Controls.Add(Me.LabelX1)
        Me.PanelEx4.Controls.Add(Me.LabelX7)
        Me.PanelEx4.Controls.Add(Me.LabelX10)
        Me.PanelEx4.Controls.Add(Me.LabelX11)
        Me.PanelEx4.Controls.Add(Me.LabelX6)
        Me.PanelEx4.Controls.Add(Me.LabelX5)
        Me.PanelEx4.Controls.Add(Me.LabelX21)
        Me.PanelEx4.Controls.Add(Me.Panel1)
        Me.PanelEx4.Controls.Add(Me.dtpTime)
        Me.PanelEx4.Controls.Add(Me.btnListPrint)
        Me.PanelEx4.Controls.Add(Me.com_bydong2)
        Me.PanelEx4.Controls.Add(Me.com_group)
        Me.PanelEx4.Controls.Add(Me.com_jinchal)
        Me.PanelEx4.Controls.Add(Me.chk_VsLastList)
        Me.PanelEx4.Controls.Add(Me.com_Nurse)
        Me.PanelEx4.Controls.Add(Me.com_hTime)
        Me.PanelEx4.Controls.Add(Me.dt_sYmd)
        Me.PanelEx4.Controls.Add(Me.com_bydong)
        Me.PanelEx4.Controls.Add(Me.btn_mPrint)
        Me.PanelEx4.Controls.Add(Me.btn_mExit)
        Me.PanelEx4.Controls.Add(Me.btn_mCancel)
        Me.PanelEx4.Controls.Add(Me.btn_mSave)
        Me.PanelEx4.Controls.Add(Me.btn_mDelete)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(1353, 65)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 109
        '
        'btnNewSave
        '
        Me.btnNewSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnNewSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnNewSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnNewSave.Location = New System.Drawing.Point(712, 34)
        Me.btnNewSave.Name = "btnNewSave"
        Me.btnNewSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnNewSave.Size = New System.Drawing.Size(141, 30)
        Me.btnNewSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnNewSave.Symbol = ChrW(&HF0C7)
        Me.btnNewSave.SymbolSize = 12.0!
        Me.btnNewSave.TabIndex = 134
        Me.btnNewSave.Text = "오늘로 새로저장"
        Me.btnNewSave.Visible = False
        '
        'btn_mExcel
        '
        Me.btn_mExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExcel.Location = New System.Drawing.Point(1067, 3)
        Me.btn_mExcel.Name = "btn_mExcel"
        Me.btn_mExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExcel.Size = New System.Drawing.Size(70, 30)
        Me.btn_mExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExcel.Symbol = ChrW(&HF022)
        Me.btn_mExcel.SymbolSize = 12.0!
        Me.btn_mExcel.TabIndex = 133
        Me.btn_mExcel.Text = "엑셀"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.Location = New System.Drawing.Point(712, 3)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSearch.Size = New System.Drawing.Size(70, 30)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 12.0!
        Me.btn_mSearch.TabIndex = 49
        Me.btn_mSearch.Text = "조회"
        '
        'btnSetting
        '
        Me.btnSetting.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetting.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSetting.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnSetting.Location = New System.Drawing.Point(1209, 3)
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSetting.Size = New System.Drawing.Size(70, 30)
        Me.btnSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetting.Symbol = ChrW(&HF013)
        Me.btnSetting.SymbolSize = 12.0!
        Me.btnSetting.TabIndex = 132
        Me.btnSetting.Text = "설정"
        '
        'cmbcHangSetting
        '
        Me.cmbcHangSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbcHangSetting.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.cmbcHangSetting.BackgroundStyle.Class = "TextBoxBorder"
        Me.cmbcHangSetting.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.cmbcHangSetting.ButtonDropDown.Symbol = ChrW(&HF046)
        Me.cmbcHangSetting.ButtonDropDown.Text = "항목선택"
        Me.cmbcHangSetting.ButtonDropDown.Visible = True
        Me.cmbcHangSetting.Location = New System.Drawing.Point(976, 34)
        Me.cmbcHangSetting.Name = "cmbcHangSetting"
        Me.cmbcHangSetting.ReadOnly = True
        Me.cmbcHangSetting.Set_AutoText = cspControls.ComboCheckList.Set_AutoTextValues.Case2
        Me.cmbcHangSetting.Set_DropDownHeight = 300
        Me.cmbcHangSetting.Set_DropDownWidth = 200
        Me.cmbcHangSetting.Size = New System.Drawing.Size(90, 30)
        Me.cmbcHangSetting.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbcHangSetting.TabIndex = 0
        Me.cmbcHangSetting.Text = ""
        '
        'LabelX3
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
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(562, 9)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(53, 22)
        Me.LabelX3.TabIndex = 131
        Me.LabelX3.Text = "진료실"
        Me.LabelX3.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX1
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
        Me.LabelX1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.Location = New System.Drawing.Point(386, 32)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(58, 22)
        Me.LabelX1.TabIndex = 130
        Me.LabelX1.Text = "과거내역"
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX7
        '
        Me.LabelX7.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX7.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX7.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX7.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX7.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX7.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(386, 9)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(58, 22)
        Me.LabelX7.TabIndex = 129
        Me.LabelX7.Text = "환자그룹"
        Me.LabelX7.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX10
        '
        Me.LabelX10.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX10.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX10.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX10.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX10.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX10.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.Location = New System.Drawing.Point(175, 32)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(46, 22)
        Me.LabelX10.TabIndex = 128
        Me.LabelX10.Text = "시간"
        Me.LabelX10.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX11.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX11.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX11.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX11.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX11.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.Location = New System.Drawing.Point(175, 9)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(46, 22)
        Me.LabelX11.TabIndex = 127
        Me.LabelX11.Text = "병동"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX6
        '
        Me.LabelX6.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderBottomWidth = 1
        Me.LabelX6.BackgroundStyle.BorderColor = System.Drawing.Color.Gray
        Me.LabelX6.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderLeftWidth = 1
        Me.LabelX6.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderRightWidth = 1
        Me.LabelX6.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.LabelX6.BackgroundStyle.BorderTopWidth = 1
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.Location = New System.Drawing.Point(6, 32)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(46, 22)
        Me.LabelX6.TabIndex = 126
        Me.LabelX6.Text = "담당"
        Me.LabelX6.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX5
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
        Me.LabelX5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.Location = New System.Drawing.Point(6, 9)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(46, 22)
        Me.LabelX5.TabIndex = 125
        Me.LabelX5.Text = "날짜"
        Me.LabelX5.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX21
        '
        Me.LabelX21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.LabelX21.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX21.Location = New System.Drawing.Point(1067, 35)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(70, 26)
        Me.LabelX21.TabIndex = 122
        Me.LabelX21.Text = "정렬"
        Me.LabelX21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.rb_sort3)
        Me.Panel1.Controls.Add(Me.rb_sort1)
        Me.Panel1.Controls.Add(Me.rb_sort2)
        Me.Panel1.Location = New System.Drawing.Point(1138, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(212, 26)
        Me.Panel1.TabIndex = 121
        '
        'rb_sort3
        '
        Me.rb_sort3.AutoSize = True
        '
        '
        '
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(128, 3)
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
        Me.rb_sort1.Location = New System.Drawing.Point(5, 3)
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
        Me.rb_sort2.Location = New System.Drawing.Point(57, 3)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(76, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        '
        'dtpTime
        '
        Me.dtpTime.AutoAdvance = True
        Me.dtpTime.AutoSelectDate = True
        '
        '
        '
        Me.dtpTime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtpTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtpTime.CustomFormat = "HH:mm"
        Me.dtpTime.Format = DevComponents.Editors.eDateTimePickerFormat.Custom
        Me.dtpTime.IsPopupCalendarOpen = False
        Me.dtpTime.Location = New System.Drawing.Point(222, 32)
        '
        '
        '
        Me.dtpTime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtpTime.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground2
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtpTime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTime.MonthCalendar.DisplayMonth = New Date(2019, 3, 1, 0, 0, 0, 0)
        '
        '
        '
        Me.dtpTime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtpTime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtpTime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtpTime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtpTime.MonthCalendar.TodayButtonVisible = True
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.Size = New System.Drawing.Size(48, 21)
        Me.dtpTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtpTime.TabIndex = 97
        '
        'btnListPrint
        '
        Me.btnListPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.btnListPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnListPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnListPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnListPrint.Location = New System.Drawing.Point(1138, 3)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnListPrint.Size = New System.Drawing.Size(70, 30)
        Me.btnListPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnListPrint.Symbol = ChrW(&HF00B)
        Me.btnListPrint.SymbolSize = 12.0!
        Me.btnListPrint.TabIndex = 96
        Me.btnListPrint.Text = "리스트출력"
        '
        'com_bydong2
        '
        Me.com_bydong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong2.FormattingEnabled = True
        Me.com_bydong2.IntegralHeight = False
        Me.com_bydong2.ItemHeight = 16
        Me.com_bydong2.Location = New System.Drawing.Point(305, 9)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(75, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 94
        '
        'com_group
        '
        Me.com_group.DisplayMember = "kt_myung"
        Me.com_group.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_group.DropDownHeight = 200
        Me.com_group.ForeColor = System.Drawing.Color.Gray
        Me.com_group.FormattingEnabled = True
        Me.com_group.IntegralHeight = False
        Me.com_group.ItemHeight = 16
        Me.com_group.Location = New System.Drawing.Point(445, 9)
        Me.com_group.Name = "com_group"
        Me.com_group.Size = New System.Drawing.Size(111, 22)
        Me.com_group.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_group.TabIndex = 93
        Me.com_group.ValueMember = "kt_code"
        '
        'com_jinchal
        '
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.FormattingEnabled = True
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(616, 9)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(85, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 92
        '
        'chk_VsLastList
        '
        Me.chk_VsLastList.AutoSize = True
        '
        '
        '
        Me.chk_VsLastList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_VsLastList.Location = New System.Drawing.Point(562, 34)
        Me.chk_VsLastList.Name = "chk_VsLastList"
        Me.chk_VsLastList.Size = New System.Drawing.Size(125, 18)
        Me.chk_VsLastList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_VsLastList.TabIndex = 89
        Me.chk_VsLastList.Text = "최근자료불러오기"
        '
        'com_Nurse
        '
        Me.com_Nurse.DisplayMember = "Text"
        Me.com_Nurse.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Nurse.FormattingEnabled = True
        Me.com_Nurse.ItemHeight = 15
        Me.com_Nurse.Location = New System.Drawing.Point(53, 32)
        Me.com_Nurse.Name = "com_Nurse"
        Me.com_Nurse.Size = New System.Drawing.Size(116, 21)
        Me.com_Nurse.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Nurse.TabIndex = 87
        '
        'com_hTime
        '
        Me.com_hTime.DisplayMember = "Text"
        Me.com_hTime.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_hTime.FormattingEnabled = True
        Me.com_hTime.ItemHeight = 15
        Me.com_hTime.Location = New System.Drawing.Point(445, 32)
        Me.com_hTime.Name = "com_hTime"
        Me.com_hTime.Size = New System.Drawing.Size(85, 21)
        Me.com_hTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_hTime.TabIndex = 87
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
        Me.dt_sYmd.Location = New System.Drawing.Point(53, 9)
        '
        '
        '
        Me.dt_sYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground2
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBackground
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
        Me.dt_sYmd.TabIndex = 86
        '
        'com_bydong
        '
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Location = New System.Drawing.Point(222, 9)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(82, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 84
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.Location = New System.Drawing.Point(996, 3)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mPrint.Size = New System.Drawing.Size(70, 30)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 12.0!
        Me.btn_mPrint.TabIndex = 48
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.Location = New System.Drawing.Point(1280, 3)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(70, 30)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 12.0!
        Me.btn_mExit.TabIndex = 50
        Me.btn_mExit.Text = "종료"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.Location = New System.Drawing.Point(925, 3)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mCancel.Size = New System.Drawing.Size(70, 30)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 12.0!
        Me.btn_mCancel.TabIndex = 49
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.Location = New System.Drawing.Point(783, 3)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSave.Size = New System.Drawing.Size(70, 30)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 12.0!
        Me.btn_mSave.TabIndex = 49
        Me.btn_mSave.Text = "저장"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mDelete.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mDelete.Location = New System.Drawing.Point(854, 3)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mDelete.Size = New System.Drawing.Size(70, 30)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 12.0!
        Me.btn_mDelete.TabIndex = 49
        Me.btn_mDelete.Text = "삭제"
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.열위치변경, Me.ToolStripSeparator1, Me.삭제})
        Me.ctms.Name = "ContextMenuStrip1"
        Me.ctms.Size = New System.Drawing.Size(143, 54)
        '
        '열위치변경
        '
        Me.열위치변경.Name = "열위치변경"
        Me.열위치변경.Size = New System.Drawing.Size(142, 22)
        Me.열위치변경.Text = "열 위치 변경"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(139, 6)
        '
        '삭제
        '
        Me.삭제.Name = "삭제"
        Me.삭제.Size = New System.Drawing.Size(142, 22)
        Me.삭제.Text = "삭제"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 조회, Row 0, Column 0"
        Me.sprList.AccessibleName = "lannoLia.frmBatchVitalSign.sprList"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.EditModeReplace = True
        Me.sprList.Location = New System.Drawing.Point(0, 65)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_조회, Me.sprList_출력})
        Me.sprList.Size = New System.Drawing.Size(1353, 865)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 114
        Me.sprList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.sprList.SetViewportLeftColumn(1, 0, 1)
        '
        'sprList_조회
        '
        Me.sprList_조회.Reset()
        Me.sprList_조회.SheetName = "조회"
        Me.sprList_조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_조회.ColumnCount = 26
        Me.sprList_조회.RowCount = 1
        Me.sprList_조회.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_조회.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_조회.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_조회.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_조회.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_조회.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 1).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 2).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 3).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 3).Value = "성"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 4).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 4).Value = "나이"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 5).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 5).Value = "간호사"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 6).Value = "C"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 7).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 7).Value = "혈압(고)"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 8).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 8).Value = "혈압(저)"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 9).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 9).Value = "맥박"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 10).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 10).Value = "호흡"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 11).Value = "체온"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 12).Value = "체중(kg)"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 13).Value = "신장(cm)"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 14).Value = "BMI(kg/㎡)"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 15).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 15).Value = "BST"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 16).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 16).Value = "SPO2"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 17).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 17).Value = "InTake"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 18).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 18).Value = "Urine"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 19).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 19).Value = "Stools"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 20).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 20).Value = "Total Fluids"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 21).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 21).Value = "Blood"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 22).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 22).Value = "Aspiration"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 23).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 23).Value = "Drainage"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 24).Border = ComplexBorder3
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 24).Value = "Vomitus"
        Me.sprList_조회.ColumnHeader.Cells.Get(0, 25).Value = "비고"
        Me.sprList_조회.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_조회.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_조회.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.Columns.Get(0).CellType = CheckBoxCellType725
        Me.sprList_조회.Columns.Get(0).Label = "C"
        Me.sprList_조회.Columns.Get(0).Tag = "C"
        Me.sprList_조회.Columns.Get(0).Width = 21.0!
        Me.sprList_조회.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(1).Label = "병실"
        Me.sprList_조회.Columns.Get(1).Locked = True
        Me.sprList_조회.Columns.Get(1).Tag = "병실"
        Me.sprList_조회.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(1).Width = 53.0!
        Me.sprList_조회.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_조회.Columns.Get(2).Label = "수진자명"
        Me.sprList_조회.Columns.Get(2).Locked = True
        Me.sprList_조회.Columns.Get(2).Tag = "수진자명"
        Me.sprList_조회.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(2).Width = 70.0!
        Me.sprList_조회.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(3).Label = "성"
        Me.sprList_조회.Columns.Get(3).Locked = True
        Me.sprList_조회.Columns.Get(3).Tag = "성별"
        Me.sprList_조회.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(3).Width = 20.0!
        Me.sprList_조회.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(4).Label = "나이"
        Me.sprList_조회.Columns.Get(4).Locked = True
        Me.sprList_조회.Columns.Get(4).Tag = "나이"
        Me.sprList_조회.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(4).Width = 35.0!
        Me.sprList_조회.Columns.Get(5).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_조회.Columns.Get(5).Label = "간호사"
        Me.sprList_조회.Columns.Get(5).Tag = "간호사"
        Me.sprList_조회.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(5).Width = 70.0!
        Me.sprList_조회.Columns.Get(6).BackColor = System.Drawing.Color.Lavender
        CheckBoxCellType726.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType726.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType726.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType726.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType726.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType726.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        Me.sprList_조회.Columns.Get(6).CellType = CheckBoxCellType726
        Me.sprList_조회.Columns.Get(6).Label = "C"
        Me.sprList_조회.Columns.Get(6).Tag = "C2"
        Me.sprList_조회.Columns.Get(6).Width = 20.0!
        Me.sprList_조회.Columns.Get(7).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(7).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(7).Label = "혈압(고)"
        Me.sprList_조회.Columns.Get(7).Tag = "혈압(고)"
        Me.sprList_조회.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(7).Width = 56.0!
        Me.sprList_조회.Columns.Get(8).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(8).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(8).Label = "혈압(저)"
        Me.sprList_조회.Columns.Get(8).Tag = "혈압(저)"
        Me.sprList_조회.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(8).Width = 56.0!
        Me.sprList_조회.Columns.Get(9).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(9).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(9).Label = "맥박"
        Me.sprList_조회.Columns.Get(9).Tag = "맥박"
        Me.sprList_조회.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(9).Width = 55.0!
        Me.sprList_조회.Columns.Get(10).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(10).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(10).Label = "호흡"
        Me.sprList_조회.Columns.Get(10).Tag = "호흡"
        Me.sprList_조회.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(10).Width = 55.0!
        Me.sprList_조회.Columns.Get(11).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(11).CellType = TextCellType861
        Me.sprList_조회.Columns.Get(11).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_조회.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(11).Label = "체온"
        Me.sprList_조회.Columns.Get(11).Tag = "체온"
        Me.sprList_조회.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(11).Width = 55.0!
        Me.sprList_조회.Columns.Get(12).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(12).CellType = TextCellType861
        Me.sprList_조회.Columns.Get(12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_조회.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(12).Label = "체중(kg)"
        Me.sprList_조회.Columns.Get(12).Tag = "체중"
        Me.sprList_조회.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(13).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(13).CellType = TextCellType861
        Me.sprList_조회.Columns.Get(13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_조회.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(13).Label = "신장(cm)"
        Me.sprList_조회.Columns.Get(13).Tag = "신장"
        Me.sprList_조회.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(14).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(14).CellType = TextCellType861
        Me.sprList_조회.Columns.Get(14).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_조회.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(14).Label = "BMI(kg/㎡)"
        Me.sprList_조회.Columns.Get(14).Tag = "BMI"
        Me.sprList_조회.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(14).Width = 75.0!
        Me.sprList_조회.Columns.Get(15).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(15).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(15).Label = "BST"
        Me.sprList_조회.Columns.Get(15).Tag = "BST"
        Me.sprList_조회.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(15).Width = 55.0!
        Me.sprList_조회.Columns.Get(16).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(16).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(16).Label = "SPO2"
        Me.sprList_조회.Columns.Get(16).Tag = "SPO2"
        Me.sprList_조회.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(16).Width = 55.0!
        Me.sprList_조회.Columns.Get(17).BackColor = System.Drawing.Color.Lavender
        Me.sprList_조회.Columns.Get(17).CellType = TextCellType860
        Me.sprList_조회.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(17).Label = "InTake"
        Me.sprList_조회.Columns.Get(17).Tag = "InTake"
        Me.sprList_조회.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(17).Width = 55.0!
        Me.sprList_조회.Columns.Get(18).CellType = TextCellType862
        Me.sprList_조회.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(18).Label = "Urine"
        Me.sprList_조회.Columns.Get(18).Tag = "Urine"
        Me.sprList_조회.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(18).Width = 55.0!
        Me.sprList_조회.Columns.Get(19).CellType = TextCellType863
        Me.sprList_조회.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(19).Label = "Stools"
        Me.sprList_조회.Columns.Get(19).Tag = "Stools"
        Me.sprList_조회.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(19).Width = 55.0!
        Me.sprList_조회.Columns.Get(20).CellType = TextCellType864
        Me.sprList_조회.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(20).Label = "Total Fluids"
        Me.sprList_조회.Columns.Get(20).Tag = "TotalFluids"
        Me.sprList_조회.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(20).Width = 55.0!
        Me.sprList_조회.Columns.Get(21).CellType = TextCellType865
        Me.sprList_조회.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(21).Label = "Blood"
        Me.sprList_조회.Columns.Get(21).Tag = "Blood"
        Me.sprList_조회.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(21).Width = 55.0!
        Me.sprList_조회.Columns.Get(22).CellType = TextCellType866
        Me.sprList_조회.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(22).Label = "Aspiration"
        Me.sprList_조회.Columns.Get(22).Tag = "Aspiration"
        Me.sprList_조회.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(22).Width = 62.0!
        Me.sprList_조회.Columns.Get(23).CellType = TextCellType867
        Me.sprList_조회.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(23).Label = "Drainage"
        Me.sprList_조회.Columns.Get(23).Tag = "Drainage"
        Me.sprList_조회.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(23).Width = 58.0!
        Me.sprList_조회.Columns.Get(24).CellType = TextCellType868
        Me.sprList_조회.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_조회.Columns.Get(24).Label = "Vomitus"
        Me.sprList_조회.Columns.Get(24).Tag = "Vomitus"
        Me.sprList_조회.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(24).Width = 55.0!
        Me.sprList_조회.Columns.Get(25).CellType = TextCellType869
        Me.sprList_조회.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_조회.Columns.Get(25).Label = "비고"
        Me.sprList_조회.Columns.Get(25).Tag = "비고"
        Me.sprList_조회.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_조회.Columns.Get(25).Width = 230.0!
        Me.sprList_조회.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.DefaultStyle.Locked = False
        Me.sprList_조회.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_조회.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.FilterBar.DefaultStyle.Locked = False
        Me.sprList_조회.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_조회.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.FilterBarHeaderStyle.Locked = False
        Me.sprList_조회.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_조회.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.HorizontalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer)))
        Me.sprList_조회.Protect = True
        Me.sprList_조회.RowHeader.Columns.Default.Resizable = False
        Me.sprList_조회.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.RowHeader.DefaultStyle.Locked = False
        Me.sprList_조회.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_조회.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_조회.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_조회.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_조회.SheetCornerStyle.Locked = False
        Me.sprList_조회.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_조회.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_조회.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_조회.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer)))
        Me.sprList_조회.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_출력
        '
        Me.sprList_출력.Reset()
        Me.sprList_출력.SheetName = "출력"
        Me.sprList_출력.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_출력.ColumnCount = 5
        Me.sprList_출력.RowCount = 1
        Me.sprList_출력.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_출력.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_출력.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_출력.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_출력.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_출력.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.sprList_출력.ColumnHeader.Cells.Get(0, 1).Value = "수진자명"
        Me.sprList_출력.ColumnHeader.Cells.Get(0, 2).Value = "Night"
        Me.sprList_출력.ColumnHeader.Cells.Get(0, 3).Value = "Day"
        Me.sprList_출력.ColumnHeader.Cells.Get(0, 4).Value = "Evening"
        Me.sprList_출력.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_출력.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_출력.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.Columns.Get(0).Label = "병실"
        Me.sprList_출력.Columns.Get(0).Locked = True
        Me.sprList_출력.Columns.Get(0).Tag = "병실"
        Me.sprList_출력.Columns.Get(0).Width = 77.0!
        Me.sprList_출력.Columns.Get(1).Label = "수진자명"
        Me.sprList_출력.Columns.Get(1).Locked = True
        Me.sprList_출력.Columns.Get(1).Tag = "수진자명"
        Me.sprList_출력.Columns.Get(1).Width = 77.0!
        Me.sprList_출력.Columns.Get(2).Label = "Night"
        Me.sprList_출력.Columns.Get(2).Locked = True
        Me.sprList_출력.Columns.Get(2).Tag = "6A"
        Me.sprList_출력.Columns.Get(2).Width = 210.0!
        Me.sprList_출력.Columns.Get(3).Label = "Day"
        Me.sprList_출력.Columns.Get(3).Locked = True
        Me.sprList_출력.Columns.Get(3).Tag = "2P"
        Me.sprList_출력.Columns.Get(3).Width = 210.0!
        Me.sprList_출력.Columns.Get(4).Label = "Evening"
        Me.sprList_출력.Columns.Get(4).Locked = True
        Me.sprList_출력.Columns.Get(4).Tag = "7P"
        Me.sprList_출력.Columns.Get(4).Width = 210.0!
        Me.sprList_출력.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.DefaultStyle.Locked = False
        Me.sprList_출력.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_출력.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.FilterBar.DefaultStyle.Locked = False
        Me.sprList_출력.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_출력.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.FilterBarHeaderStyle.Locked = False
        Me.sprList_출력.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_출력.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.Protect = True
        Me.sprList_출력.RowHeader.Columns.Default.Resizable = False
        Me.sprList_출력.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.RowHeader.DefaultStyle.Locked = False
        Me.sprList_출력.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_출력.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_출력.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_출력.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_출력.SheetCornerStyle.Locked = False
        Me.sprList_출력.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_출력.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_출력.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.sprList_출력.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FlyoutListHeight
        '
        Me.FlyoutListHeight.Content = Me.pnlListHeight
        Me.FlyoutListHeight.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.MouseOver
        Me.FlyoutListHeight.DropShadow = False
        Me.FlyoutListHeight.Parent = Me
        Me.FlyoutListHeight.TargetControl = Me.btnSetting
        '
        'pnlListHeight
        '
        Me.pnlListHeight.BackColor = System.Drawing.Color.White
        Me.pnlListHeight.Controls.Add(Me.Label1)
        Me.pnlListHeight.Controls.Add(Me.sliderHeight)
        Me.pnlListHeight.Location = New System.Drawing.Point(1071, 105)
        Me.pnlListHeight.Name = "pnlListHeight"
        Me.pnlListHeight.Size = New System.Drawing.Size(175, 62)
        Me.pnlListHeight.TabIndex = 118
        Me.pnlListHeight.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(157, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = " ◈ 리스트 출력시 높이 설정"
        '
        'sliderHeight
        '
        '
        '
        '
        Me.sliderHeight.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.sliderHeight.Location = New System.Drawing.Point(5, 31)
        Me.sliderHeight.Name = "sliderHeight"
        Me.sliderHeight.Size = New System.Drawing.Size(165, 23)
        Me.sliderHeight.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.sliderHeight.TabIndex = 0
        Me.sliderHeight.Text = "20"
        Me.sliderHeight.Value = 20
        '
        'frmBatchVitalSign
        '
        Me.ClientSize = New System.Drawing.Size(1353, 930)
        Me.Controls.Add(Me.pnlListHeight)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.PanelEx4)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 930)
        Me.Name = "frmBatchVitalSign"
        Me.Text = "바이탈사인 일괄입력"
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dtpTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctms.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_조회, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_출력, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlListHeight.ResumeLayout(False)
        Me.pnlListHeight.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
