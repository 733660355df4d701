<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWorkList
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
        Dim ComplexBorder1 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim ComplexBorder2 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(CType(6, FarPoint.Win.ComplexBorderSideStyle), System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWorkList))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.lblYH = New DevComponents.DotNetBar.LabelX()
        Me.grpYh = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.optHanbang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optYangbang = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.gp_GChkgroup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chk_Type6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExcel = New DevComponents.DotNetBar.ButtonX()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.gp_HChkgroup = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chk_TypeH4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_TypeH3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_TypeH2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_TypeH1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.spr_WorkList = New FarPoint.Win.Spread.FpSpread()
        Me.spr_WorkList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.spr_WorkList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PanelEx1.SuspendLayout()
        Me.grpYh.SuspendLayout()
        Me.gp_GChkgroup.SuspendLayout()
        Me.gp_HChkgroup.SuspendLayout()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.spr_WorkList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_WorkList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_WorkList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx1.Controls.Add(Me.com_bydong2)
        Me.PanelEx1.Controls.Add(Me.lblYH)
        Me.PanelEx1.Controls.Add(Me.grpYh)
        Me.PanelEx1.Controls.Add(Me.gp_GChkgroup)
        Me.PanelEx1.Controls.Add(Me.btn_mSearch)
        Me.PanelEx1.Controls.Add(Me.btn_mExit)
        Me.PanelEx1.Controls.Add(Me.btn_mPrint)
        Me.PanelEx1.Controls.Add(Me.btn_mExcel)
        Me.PanelEx1.Controls.Add(Me.com_saup)
        Me.PanelEx1.Controls.Add(Me.lab_saup)
        Me.PanelEx1.Controls.Add(Me.gp_HChkgroup)
        Me.PanelEx1.Controls.Add(Me.dt_sYmd)
        Me.PanelEx1.Controls.Add(Me.com_jinchal)
        Me.PanelEx1.Controls.Add(Me.LabelX5)
        Me.PanelEx1.Controls.Add(Me.LabelX4)
        Me.PanelEx1.Controls.Add(Me.com_bydong)
        Me.PanelEx1.Controls.Add(Me.LabelX1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1294, 57)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 53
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
        Me.com_bydong2.Location = New System.Drawing.Point(150, 30)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(85, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_bydong2.TabIndex = 89
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "ComboItem1"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "ComboItem2"
        '
        'lblYH
        '
        Me.lblYH.AutoSize = True
        '
        '
        '
        Me.lblYH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblYH.FontBold = True
        Me.lblYH.ForeColor = System.Drawing.Color.Black
        Me.lblYH.Location = New System.Drawing.Point(235, 7)
        Me.lblYH.Name = "lblYH"
        Me.lblYH.Size = New System.Drawing.Size(54, 18)
        Me.lblYH.Symbol = ChrW(&HF0DA)
        Me.lblYH.SymbolSize = 10.0!
        Me.lblYH.TabIndex = 88
        Me.lblYH.Text = "구분"
        Me.lblYH.Visible = False
        '
        'grpYh
        '
        Me.grpYh.CanvasColor = System.Drawing.SystemColors.Control
        Me.grpYh.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.grpYh.Controls.Add(Me.optHanbang)
        Me.grpYh.Controls.Add(Me.optYangbang)
        Me.grpYh.DisabledBackColor = System.Drawing.Color.Empty
        Me.grpYh.Location = New System.Drawing.Point(292, 3)
        Me.grpYh.Name = "grpYh"
        Me.grpYh.Size = New System.Drawing.Size(130, 25)
        '
        '
        '
        Me.grpYh.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.grpYh.Style.BackColorGradientAngle = 90
        Me.grpYh.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.grpYh.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpYh.Style.BorderBottomWidth = 1
        Me.grpYh.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.grpYh.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpYh.Style.BorderLeftWidth = 1
        Me.grpYh.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpYh.Style.BorderRightWidth = 1
        Me.grpYh.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.grpYh.Style.BorderTopWidth = 1
        Me.grpYh.Style.CornerDiameter = 4
        Me.grpYh.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.grpYh.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.grpYh.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.grpYh.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.grpYh.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.grpYh.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.grpYh.TabIndex = 87
        Me.grpYh.Visible = False
        '
        'optHanbang
        '
        Me.optHanbang.AutoSize = True
        '
        '
        '
        Me.optHanbang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optHanbang.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optHanbang.Location = New System.Drawing.Point(66, 0)
        Me.optHanbang.Name = "optHanbang"
        Me.optHanbang.Size = New System.Drawing.Size(51, 18)
        Me.optHanbang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optHanbang.TabIndex = 0
        Me.optHanbang.Text = "한방"
        '
        'optYangbang
        '
        Me.optYangbang.AutoSize = True
        '
        '
        '
        Me.optYangbang.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optYangbang.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optYangbang.Checked = True
        Me.optYangbang.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optYangbang.CheckValue = "Y"
        Me.optYangbang.Location = New System.Drawing.Point(6, 0)
        Me.optYangbang.Name = "optYangbang"
        Me.optYangbang.Size = New System.Drawing.Size(51, 18)
        Me.optYangbang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.optYangbang.TabIndex = 0
        Me.optYangbang.Text = "양방"
        '
        'gp_GChkgroup
        '
        Me.gp_GChkgroup.CanvasColor = System.Drawing.SystemColors.Control
        Me.gp_GChkgroup.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type6)
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type5)
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type4)
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type3)
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type2)
        Me.gp_GChkgroup.Controls.Add(Me.chk_Type1)
        Me.gp_GChkgroup.DisabledBackColor = System.Drawing.Color.Empty
        Me.gp_GChkgroup.Location = New System.Drawing.Point(600, 24)
        Me.gp_GChkgroup.Name = "gp_GChkgroup"
        Me.gp_GChkgroup.Size = New System.Drawing.Size(352, 28)
        '
        '
        '
        Me.gp_GChkgroup.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.gp_GChkgroup.Style.BackColorGradientAngle = 90
        Me.gp_GChkgroup.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.gp_GChkgroup.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_GChkgroup.Style.BorderBottomWidth = 1
        Me.gp_GChkgroup.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gp_GChkgroup.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_GChkgroup.Style.BorderLeftWidth = 1
        Me.gp_GChkgroup.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_GChkgroup.Style.BorderRightWidth = 1
        Me.gp_GChkgroup.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_GChkgroup.Style.BorderTopWidth = 1
        Me.gp_GChkgroup.Style.CornerDiameter = 4
        Me.gp_GChkgroup.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gp_GChkgroup.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gp_GChkgroup.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gp_GChkgroup.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.gp_GChkgroup.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.gp_GChkgroup.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.gp_GChkgroup.TabIndex = 75
        '
        'chk_Type6
        '
        Me.chk_Type6.AutoSize = True
        '
        '
        '
        Me.chk_Type6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type6.Checked = True
        Me.chk_Type6.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type6.CheckValue = "Y"
        Me.chk_Type6.Location = New System.Drawing.Point(304, 3)
        Me.chk_Type6.Name = "chk_Type6"
        Me.chk_Type6.Size = New System.Drawing.Size(45, 16)
        Me.chk_Type6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type6.TabIndex = 0
        Me.chk_Type6.Text = "INJ"
        '
        'chk_Type5
        '
        Me.chk_Type5.AutoSize = True
        '
        '
        '
        Me.chk_Type5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type5.Checked = True
        Me.chk_Type5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type5.CheckValue = "Y"
        Me.chk_Type5.Location = New System.Drawing.Point(249, 3)
        Me.chk_Type5.Name = "chk_Type5"
        Me.chk_Type5.Size = New System.Drawing.Size(45, 16)
        Me.chk_Type5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type5.TabIndex = 0
        Me.chk_Type5.Text = "IVS"
        '
        'chk_Type4
        '
        Me.chk_Type4.AutoSize = True
        '
        '
        '
        Me.chk_Type4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type4.Checked = True
        Me.chk_Type4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type4.CheckValue = "Y"
        Me.chk_Type4.Location = New System.Drawing.Point(186, 3)
        Me.chk_Type4.Name = "chk_Type4"
        Me.chk_Type4.Size = New System.Drawing.Size(53, 16)
        Me.chk_Type4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type4.TabIndex = 0
        Me.chk_Type4.Text = "MED"
        '
        'chk_Type3
        '
        Me.chk_Type3.AutoSize = True
        '
        '
        '
        Me.chk_Type3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type3.Checked = True
        Me.chk_Type3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type3.CheckValue = "Y"
        Me.chk_Type3.Location = New System.Drawing.Point(131, 3)
        Me.chk_Type3.Name = "chk_Type3"
        Me.chk_Type3.Size = New System.Drawing.Size(42, 16)
        Me.chk_Type3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type3.TabIndex = 0
        Me.chk_Type3.Text = "PT"
        '
        'chk_Type2
        '
        Me.chk_Type2.AutoSize = True
        '
        '
        '
        Me.chk_Type2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type2.Checked = True
        Me.chk_Type2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type2.CheckValue = "Y"
        Me.chk_Type2.Location = New System.Drawing.Point(66, 3)
        Me.chk_Type2.Name = "chk_Type2"
        Me.chk_Type2.Size = New System.Drawing.Size(58, 16)
        Me.chk_Type2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type2.TabIndex = 0
        Me.chk_Type2.Text = "XRAY"
        '
        'chk_Type1
        '
        Me.chk_Type1.AutoSize = True
        '
        '
        '
        Me.chk_Type1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type1.Checked = True
        Me.chk_Type1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type1.CheckValue = "Y"
        Me.chk_Type1.Location = New System.Drawing.Point(6, 3)
        Me.chk_Type1.Name = "chk_Type1"
        Me.chk_Type1.Size = New System.Drawing.Size(50, 16)
        Me.chk_Type1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_Type1.TabIndex = 0
        Me.chk_Type1.Text = "LAB"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(987, 7)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 43)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 83
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1215, 7)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(75, 43)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn_mExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 86
        Me.btn_mExit.Text = "종료"
        '
        'btn화면저장
        '
        Me.btn화면저장.GlobalItem = False
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Text = "화면저장"
        '
        'btn화면초기화
        '
        Me.btn화면초기화.GlobalItem = False
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Text = "화면초기화"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(1139, 7)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 43)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 84
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mExcel
        '
        Me.btn_mExcel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExcel.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.btn_mExcel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExcel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExcel.Location = New System.Drawing.Point(1063, 7)
        Me.btn_mExcel.Name = "btn_mExcel"
        Me.btn_mExcel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExcel.Size = New System.Drawing.Size(75, 43)
        Me.btn_mExcel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.btn_mExcel.Symbol = ChrW(&HF022)
        Me.btn_mExcel.SymbolSize = 15.0!
        Me.btn_mExcel.TabIndex = 85
        Me.btn_mExcel.Text = "엑셀"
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
        Me.com_saup.Location = New System.Drawing.Point(64, 7)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(94, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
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
        Me.lab_saup.Location = New System.Drawing.Point(5, 9)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 81
        Me.lab_saup.Text = "사업자"
        '
        'gp_HChkgroup
        '
        Me.gp_HChkgroup.CanvasColor = System.Drawing.SystemColors.Control
        Me.gp_HChkgroup.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2003
        Me.gp_HChkgroup.Controls.Add(Me.chk_TypeH4)
        Me.gp_HChkgroup.Controls.Add(Me.chk_TypeH3)
        Me.gp_HChkgroup.Controls.Add(Me.chk_TypeH2)
        Me.gp_HChkgroup.Controls.Add(Me.chk_TypeH1)
        Me.gp_HChkgroup.DisabledBackColor = System.Drawing.Color.Empty
        Me.gp_HChkgroup.Location = New System.Drawing.Point(600, 24)
        Me.gp_HChkgroup.Name = "gp_HChkgroup"
        Me.gp_HChkgroup.Size = New System.Drawing.Size(352, 28)
        '
        '
        '
        Me.gp_HChkgroup.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.gp_HChkgroup.Style.BackColorGradientAngle = 90
        Me.gp_HChkgroup.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.gp_HChkgroup.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_HChkgroup.Style.BorderBottomWidth = 1
        Me.gp_HChkgroup.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.gp_HChkgroup.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_HChkgroup.Style.BorderLeftWidth = 1
        Me.gp_HChkgroup.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_HChkgroup.Style.BorderRightWidth = 1
        Me.gp_HChkgroup.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.gp_HChkgroup.Style.BorderTopWidth = 1
        Me.gp_HChkgroup.Style.CornerDiameter = 4
        Me.gp_HChkgroup.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.gp_HChkgroup.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.gp_HChkgroup.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.gp_HChkgroup.Style.TextLineAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Near
        '
        '
        '
        Me.gp_HChkgroup.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.gp_HChkgroup.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.gp_HChkgroup.TabIndex = 75
        Me.gp_HChkgroup.Visible = False
        '
        'chk_TypeH4
        '
        Me.chk_TypeH4.AutoSize = True
        '
        '
        '
        Me.chk_TypeH4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_TypeH4.Checked = True
        Me.chk_TypeH4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TypeH4.CheckValue = "Y"
        Me.chk_TypeH4.Location = New System.Drawing.Point(249, 3)
        Me.chk_TypeH4.Name = "chk_TypeH4"
        Me.chk_TypeH4.Size = New System.Drawing.Size(76, 18)
        Me.chk_TypeH4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_TypeH4.TabIndex = 0
        Me.chk_TypeH4.Text = "한방시술"
        '
        'chk_TypeH3
        '
        Me.chk_TypeH3.AutoSize = True
        '
        '
        '
        Me.chk_TypeH3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_TypeH3.Checked = True
        Me.chk_TypeH3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TypeH3.CheckValue = "Y"
        Me.chk_TypeH3.Location = New System.Drawing.Point(167, 3)
        Me.chk_TypeH3.Name = "chk_TypeH3"
        Me.chk_TypeH3.Size = New System.Drawing.Size(76, 18)
        Me.chk_TypeH3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_TypeH3.TabIndex = 0
        Me.chk_TypeH3.Text = "한방투약"
        '
        'chk_TypeH2
        '
        Me.chk_TypeH2.AutoSize = True
        '
        '
        '
        Me.chk_TypeH2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_TypeH2.Checked = True
        Me.chk_TypeH2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TypeH2.CheckValue = "Y"
        Me.chk_TypeH2.Location = New System.Drawing.Point(84, 3)
        Me.chk_TypeH2.Name = "chk_TypeH2"
        Me.chk_TypeH2.Size = New System.Drawing.Size(76, 18)
        Me.chk_TypeH2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_TypeH2.TabIndex = 0
        Me.chk_TypeH2.Text = "한방검사"
        '
        'chk_TypeH1
        '
        Me.chk_TypeH1.AutoSize = True
        '
        '
        '
        Me.chk_TypeH1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_TypeH1.Checked = True
        Me.chk_TypeH1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TypeH1.CheckValue = "Y"
        Me.chk_TypeH1.Location = New System.Drawing.Point(6, 3)
        Me.chk_TypeH1.Name = "chk_TypeH1"
        Me.chk_TypeH1.Size = New System.Drawing.Size(76, 18)
        Me.chk_TypeH1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.chk_TypeH1.TabIndex = 0
        Me.chk_TypeH1.Text = "한방물리"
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
        Me.dt_sYmd.Location = New System.Drawing.Point(458, 30)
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
        Me.dt_sYmd.Size = New System.Drawing.Size(132, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.dt_sYmd.TabIndex = 73
        '
        'com_jinchal
        '
        Me.com_jinchal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_jinchal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.DropDownWidth = 80
        Me.com_jinchal.FormattingEnabled = True
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(292, 30)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(100, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_jinchal.TabIndex = 71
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
        Me.LabelX5.Location = New System.Drawing.Point(400, 33)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(67, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 67
        Me.LabelX5.Text = "진료일"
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
        Me.LabelX4.Location = New System.Drawing.Point(235, 33)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 68
        Me.LabelX4.Text = "진료실"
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
        Me.com_bydong.Location = New System.Drawing.Point(64, 30)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(85, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_bydong.TabIndex = 72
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
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(5, 33)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 69
        Me.LabelX1.Text = "병동"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx2.Controls.Add(Me.Bar)
        Me.PanelEx2.Controls.Add(Me.spr_WorkList)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 57)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1294, 805)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 78
        Me.PanelEx2.Text = "PanelEx2"
        '
        'Bar
        '
        '
        '
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar.Location = New System.Drawing.Point(0, 787)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1294, 18)
        Me.Bar.TabIndex = 1
        Me.Bar.Text = "ProgressBarX1"
        '
        'spr_WorkList
        '
        Me.spr_WorkList.AccessibleDescription = "spr_WorkList, Sheet1, Row 0, Column 0"
        Me.spr_WorkList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_WorkList.Dock = System.Windows.Forms.DockStyle.Top
        Me.spr_WorkList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_WorkList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_WorkList.HorizontalScrollBar.Name = ""
        Me.spr_WorkList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_WorkList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.spr_WorkList.Location = New System.Drawing.Point(0, 0)
        Me.spr_WorkList.Name = "spr_WorkList"
        Me.spr_WorkList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_WorkList_Sheet1, Me.spr_WorkList_Sheet2})
        Me.spr_WorkList.Size = New System.Drawing.Size(1294, 787)
        Me.spr_WorkList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_WorkList.TabIndex = 0
        Me.spr_WorkList.TabStripInsertTab = False
        '
        'spr_WorkList_Sheet1
        '
        Me.spr_WorkList_Sheet1.Reset()
        Me.spr_WorkList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_WorkList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_WorkList_Sheet1.ColumnCount = 20
        Me.spr_WorkList_Sheet1.ColumnHeader.RowCount = 2
        Me.spr_WorkList_Sheet1.RowCount = 50
        Me.spr_WorkList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_WorkList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병동"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "LAB"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "XRAY"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "PT"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 7).ColumnSpan = 4
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "MED"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 11).ColumnSpan = 4
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "IVS"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 15).ColumnSpan = 4
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "INJ"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "USER"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = "일투"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = "D"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = "용법"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 11).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 12).Value = "일투"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 13).Value = "D"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 14).Value = "용법"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 15).Value = "명칭"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 16).Value = "일투"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 17).Value = "D"
        Me.spr_WorkList_Sheet1.ColumnHeader.Cells.Get(1, 18).Value = "용법"
        Me.spr_WorkList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(0).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(0).Tag = "병동"
        Me.spr_WorkList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(0).Width = 52.0!
        Me.spr_WorkList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(1).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_WorkList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(1).Width = 68.0!
        Me.spr_WorkList_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.spr_WorkList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(2).Width = 68.0!
        Me.spr_WorkList_Sheet1.Columns.Get(3).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(3).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(3).Tag = "나이"
        Me.spr_WorkList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(3).Width = 35.0!
        Me.spr_WorkList_Sheet1.Columns.Get(4).Border = ComplexBorder2
        Me.spr_WorkList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(4).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(4).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(4).Tag = "LAB명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(4).Width = 98.0!
        Me.spr_WorkList_Sheet1.Columns.Get(5).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(5).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(5).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(5).Tag = "XRAY명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(5).Width = 98.0!
        Me.spr_WorkList_Sheet1.Columns.Get(6).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(6).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(6).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(6).Tag = "PT명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(6).Width = 98.0!
        Me.spr_WorkList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(7).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(7).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(7).Tag = "MED명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(7).Width = 154.0!
        Me.spr_WorkList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(8).Label = "일투"
        Me.spr_WorkList_Sheet1.Columns.Get(8).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(8).Tag = "MED일투"
        Me.spr_WorkList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(8).Width = 45.0!
        Me.spr_WorkList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(9).Label = "D"
        Me.spr_WorkList_Sheet1.Columns.Get(9).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(9).Tag = "MEDD"
        Me.spr_WorkList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(9).Width = 15.0!
        Me.spr_WorkList_Sheet1.Columns.Get(10).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(10).Label = "용법"
        Me.spr_WorkList_Sheet1.Columns.Get(10).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(10).Tag = "MED용법"
        Me.spr_WorkList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(10).Width = 31.0!
        Me.spr_WorkList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(11).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(11).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(11).Tag = "IVS명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(11).Width = 154.0!
        Me.spr_WorkList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(12).Label = "일투"
        Me.spr_WorkList_Sheet1.Columns.Get(12).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(12).Tag = "IVS일투"
        Me.spr_WorkList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(12).Width = 46.0!
        Me.spr_WorkList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(13).Label = "D"
        Me.spr_WorkList_Sheet1.Columns.Get(13).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(13).Tag = "IVSD"
        Me.spr_WorkList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(13).Width = 15.0!
        Me.spr_WorkList_Sheet1.Columns.Get(14).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(14).Label = "용법"
        Me.spr_WorkList_Sheet1.Columns.Get(14).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(14).Tag = "IVS용법"
        Me.spr_WorkList_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(14).Width = 31.0!
        Me.spr_WorkList_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(15).Label = "명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(15).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(15).Tag = "INJ명칭"
        Me.spr_WorkList_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(15).Width = 154.0!
        Me.spr_WorkList_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(16).Label = "일투"
        Me.spr_WorkList_Sheet1.Columns.Get(16).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(16).Tag = "INJ일투"
        Me.spr_WorkList_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(16).Width = 31.0!
        Me.spr_WorkList_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet1.Columns.Get(17).Label = "D"
        Me.spr_WorkList_Sheet1.Columns.Get(17).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(17).Tag = "INJD"
        Me.spr_WorkList_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(17).Width = 15.0!
        Me.spr_WorkList_Sheet1.Columns.Get(18).Border = ComplexBorder1
        Me.spr_WorkList_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet1.Columns.Get(18).Label = "용법"
        Me.spr_WorkList_Sheet1.Columns.Get(18).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(18).Tag = "INJ용법"
        Me.spr_WorkList_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(18).Width = 31.0!
        Me.spr_WorkList_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(19).Locked = True
        Me.spr_WorkList_Sheet1.Columns.Get(19).Tag = "USER"
        Me.spr_WorkList_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet1.Columns.Get(19).Width = 64.0!
        Me.spr_WorkList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_WorkList_Sheet1.Protect = True
        Me.spr_WorkList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_WorkList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_WorkList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_WorkList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_WorkList_Sheet2
        '
        Me.spr_WorkList_Sheet2.Reset()
        Me.spr_WorkList_Sheet2.SheetName = "Sheet2"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.spr_WorkList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_WorkList_Sheet2.ColumnCount = 19
        Me.spr_WorkList_Sheet2.ColumnHeader.RowCount = 2
        Me.spr_WorkList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_WorkList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "병동"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "한방물리"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "한방검사"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 6).ColumnSpan = 4
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "한방투약"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 8
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "한방시술"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(0, 18).Value = "USER"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 4).Value = "명칭"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 5).Value = "명칭"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 7).Value = "일투"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 8).Value = "D"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 9).Value = "용법"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 10).Value = "명칭"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 11).Value = "종류"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 12).Value = "일투"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 13).Value = "D"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 14).Value = "용법"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 15).Value = "혈명1"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 16).Value = "혈명2"
        Me.spr_WorkList_Sheet2.ColumnHeader.Cells.Get(1, 17).Value = "혈명3"
        Me.spr_WorkList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(0).Tag = "병동"
        Me.spr_WorkList_Sheet2.Columns.Get(0).Width = 52.0!
        Me.spr_WorkList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(1).Tag = "차트번호"
        Me.spr_WorkList_Sheet2.Columns.Get(1).Width = 68.0!
        Me.spr_WorkList_Sheet2.Columns.Get(2).Tag = "수진자명"
        Me.spr_WorkList_Sheet2.Columns.Get(3).Border = ComplexBorder1
        Me.spr_WorkList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(3).Tag = "나이"
        Me.spr_WorkList_Sheet2.Columns.Get(3).Width = 35.0!
        Me.spr_WorkList_Sheet2.Columns.Get(4).Border = ComplexBorder2
        Me.spr_WorkList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(4).Label = "명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(4).Tag = "한방물리명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(4).Width = 104.0!
        Me.spr_WorkList_Sheet2.Columns.Get(5).Border = ComplexBorder1
        Me.spr_WorkList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(5).Label = "명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(5).Tag = "한방검사명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(5).Width = 104.0!
        Me.spr_WorkList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(6).Label = "명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(6).Tag = "한방투약명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(6).Width = 164.0!
        Me.spr_WorkList_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet2.Columns.Get(7).Label = "일투"
        Me.spr_WorkList_Sheet2.Columns.Get(7).Tag = "한방투약일투"
        Me.spr_WorkList_Sheet2.Columns.Get(7).Width = 45.0!
        Me.spr_WorkList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet2.Columns.Get(8).Label = "D"
        Me.spr_WorkList_Sheet2.Columns.Get(8).Tag = "한방투약D"
        Me.spr_WorkList_Sheet2.Columns.Get(8).Width = 20.0!
        Me.spr_WorkList_Sheet2.Columns.Get(9).Border = ComplexBorder1
        Me.spr_WorkList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(9).Label = "용법"
        Me.spr_WorkList_Sheet2.Columns.Get(9).Tag = "한방투약용법"
        Me.spr_WorkList_Sheet2.Columns.Get(9).Width = 55.0!
        Me.spr_WorkList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(10).Label = "명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(10).Tag = "한방시술명칭"
        Me.spr_WorkList_Sheet2.Columns.Get(10).Width = 164.0!
        Me.spr_WorkList_Sheet2.Columns.Get(11).CellType = TextCellType1
        Me.spr_WorkList_Sheet2.Columns.Get(11).Label = "종류"
        Me.spr_WorkList_Sheet2.Columns.Get(11).Locked = True
        Me.spr_WorkList_Sheet2.Columns.Get(11).Tag = "한방시술종류"
        Me.spr_WorkList_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet2.Columns.Get(12).Label = "일투"
        Me.spr_WorkList_Sheet2.Columns.Get(12).Tag = "한방시술일투"
        Me.spr_WorkList_Sheet2.Columns.Get(12).Width = 46.0!
        Me.spr_WorkList_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_WorkList_Sheet2.Columns.Get(13).Label = "D"
        Me.spr_WorkList_Sheet2.Columns.Get(13).Tag = "한방시술D"
        Me.spr_WorkList_Sheet2.Columns.Get(13).Width = 15.0!
        Me.spr_WorkList_Sheet2.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_WorkList_Sheet2.Columns.Get(14).Label = "용법"
        Me.spr_WorkList_Sheet2.Columns.Get(14).Tag = "한방시술용법"
        Me.spr_WorkList_Sheet2.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(15).Label = "혈명1"
        Me.spr_WorkList_Sheet2.Columns.Get(15).Tag = "한방시술혈명1"
        Me.spr_WorkList_Sheet2.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(16).Label = "혈명2"
        Me.spr_WorkList_Sheet2.Columns.Get(16).Tag = "한방시술혈명2"
        Me.spr_WorkList_Sheet2.Columns.Get(17).Border = ComplexBorder1
        Me.spr_WorkList_Sheet2.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(17).Label = "혈명3"
        Me.spr_WorkList_Sheet2.Columns.Get(17).Tag = "한방시술혈명3"
        Me.spr_WorkList_Sheet2.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.Columns.Get(18).Tag = "USER"
        Me.spr_WorkList_Sheet2.Columns.Get(18).Width = 64.0!
        Me.spr_WorkList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = Nothing
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.General
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = Nothing
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.General
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_WorkList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_WorkList_Sheet2.Protect = True
        Me.spr_WorkList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.spr_WorkList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_WorkList_Sheet2.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_WorkList_Sheet2.SheetCornerStyle.Locked = False
        Me.spr_WorkList_Sheet2.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_WorkList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_WorkList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_WorkList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmWorkList
        '
        Me.ClientSize = New System.Drawing.Size(1294, 862)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frmWorkList"
        Me.Text = "WorkList"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.grpYh.ResumeLayout(False)
        Me.grpYh.PerformLayout()
        Me.gp_GChkgroup.ResumeLayout(False)
        Me.gp_GChkgroup.PerformLayout()
        Me.gp_HChkgroup.ResumeLayout(False)
        Me.gp_HChkgroup.PerformLayout()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.spr_WorkList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_WorkList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_WorkList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents gp_GChkgroup As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chk_Type6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Type5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Type4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Type3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Type2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_Type1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents com_jinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents gp_HChkgroup As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents chk_TypeH4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_TypeH3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_TypeH2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_TypeH1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents spr_WorkList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_WorkList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents spr_WorkList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents lblYH As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpYh As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents optHanbang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optYangbang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
End Class
