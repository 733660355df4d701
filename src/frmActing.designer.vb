Partial Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '프로그램에서 사용하는 프로시저는 Windows Form 디자이너를 사용하여 수정하는 것이 가장 쉬운 방법입니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActing))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType1 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType4 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType5 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim DateTimeCellType6 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.chkType0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbSearchGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lbToosuk = New System.Windows.Forms.Label()
        Me.chk기간 = New DevComponents.DotNetBar.ButtonX()
        Me.cmbGroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSil_e = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSil_s = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.cmbHyang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblHyang = New System.Windows.Forms.Label()
        Me.dtiEtime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiStime = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chkTime = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkTewonYak = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbYsCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbYongbup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.optOk0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOk1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOk2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOk3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt미처리부분 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.optSort0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkAllTime = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkNurseShow = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbWard2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.sprActing = New FarPoint.Win.Spread.FpSpread()
        Me.sprActing_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.pnlSave = New DevComponents.DotNetBar.PanelEx()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.선택 = New System.Windows.Forms.ToolStripMenuItem()
        Me.취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.시간수정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsSearch = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.기본항목으로설정 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelEx1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiEtime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiStime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprActing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprActing_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSave.SuspendLayout()
        Me.ctms.SuspendLayout()
        Me.ctmsSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.cmbSearchGubun)
        Me.PanelEx1.Controls.Add(Me.lbToosuk)
        Me.PanelEx1.Controls.Add(Me.chk기간)
        Me.PanelEx1.Controls.Add(Me.cmbGroup)
        Me.PanelEx1.Controls.Add(Me.cmbSil_e)
        Me.PanelEx1.Controls.Add(Me.cmbSil_s)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.dtiEymd)
        Me.PanelEx1.Controls.Add(Me.cmbHyang)
        Me.PanelEx1.Controls.Add(Me.lblHyang)
        Me.PanelEx1.Controls.Add(Me.dtiEtime)
        Me.PanelEx1.Controls.Add(Me.dtiStime)
        Me.PanelEx1.Controls.Add(Me.chkTime)
        Me.PanelEx1.Controls.Add(Me.chkTewonYak)
        Me.PanelEx1.Controls.Add(Me.cmbYsCode)
        Me.PanelEx1.Controls.Add(Me.cmbYongbup)
        Me.PanelEx1.Controls.Add(Me.Label10)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel3)
        Me.PanelEx1.Controls.Add(Me.FlowLayoutPanel2)
        Me.PanelEx1.Controls.Add(Me.chkAllTime)
        Me.PanelEx1.Controls.Add(Me.chkNurseShow)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.txtChart)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.cmbJinchal)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.cmbWard2)
        Me.PanelEx1.Controls.Add(Me.cmbWard)
        Me.PanelEx1.Controls.Add(Me.Label1)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1264, 120)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType0)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType1)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType2)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType3)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType4)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType5)
        Me.FlowLayoutPanel1.Controls.Add(Me.chkType6)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(215, 79)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(497, 37)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.WrapContents = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 11)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 11, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "자료구분"
        '
        'chkType0
        '
        Me.chkType0.AutoSize = True
        '
        '
        '
        Me.chkType0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType0.Checked = True
        Me.chkType0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkType0.CheckValue = "Y"
        Me.chkType0.Location = New System.Drawing.Point(64, 8)
        Me.chkType0.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType0.Name = "chkType0"
        Me.chkType0.Size = New System.Drawing.Size(51, 18)
        Me.chkType0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType0.TabIndex = 129
        Me.chkType0.Text = "전체"
        Me.chkType0.TextColor = System.Drawing.Color.Blue
        '
        'chkType1
        '
        Me.chkType1.AutoSize = True
        '
        '
        '
        Me.chkType1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType1.Location = New System.Drawing.Point(117, 8)
        Me.chkType1.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType1.Name = "chkType1"
        Me.chkType1.Size = New System.Drawing.Size(51, 18)
        Me.chkType1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType1.TabIndex = 130
        Me.chkType1.Text = "투약"
        '
        'chkType2
        '
        Me.chkType2.AutoSize = True
        '
        '
        '
        Me.chkType2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType2.Location = New System.Drawing.Point(170, 8)
        Me.chkType2.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType2.Name = "chkType2"
        Me.chkType2.Size = New System.Drawing.Size(51, 18)
        Me.chkType2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType2.TabIndex = 131
        Me.chkType2.Text = "주사"
        '
        'chkType3
        '
        Me.chkType3.AutoSize = True
        '
        '
        '
        Me.chkType3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType3.Location = New System.Drawing.Point(223, 8)
        Me.chkType3.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType3.Name = "chkType3"
        Me.chkType3.Size = New System.Drawing.Size(51, 18)
        Me.chkType3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType3.TabIndex = 132
        Me.chkType3.Text = "처치"
        '
        'chkType4
        '
        Me.chkType4.AutoSize = True
        '
        '
        '
        Me.chkType4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType4.Location = New System.Drawing.Point(276, 8)
        Me.chkType4.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType4.Name = "chkType4"
        Me.chkType4.Size = New System.Drawing.Size(51, 18)
        Me.chkType4.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType4.TabIndex = 133
        Me.chkType4.Text = "검사"
        '
        'chkType5
        '
        Me.chkType5.AutoSize = True
        '
        '
        '
        Me.chkType5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType5.Location = New System.Drawing.Point(329, 8)
        Me.chkType5.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType5.Name = "chkType5"
        Me.chkType5.Size = New System.Drawing.Size(64, 18)
        Me.chkType5.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType5.TabIndex = 134
        Me.chkType5.Text = "방사선"
        '
        'chkType6
        '
        Me.chkType6.AutoSize = True
        '
        '
        '
        Me.chkType6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType6.Location = New System.Drawing.Point(395, 8)
        Me.chkType6.Margin = New System.Windows.Forms.Padding(1, 8, 1, 0)
        Me.chkType6.Name = "chkType6"
        Me.chkType6.Size = New System.Drawing.Size(76, 18)
        Me.chkType6.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkType6.TabIndex = 135
        Me.chkType6.Text = "물리치료"
        '
        'cmbSearchGubun
        '
        Me.cmbSearchGubun.DisplayMember = "Text"
        Me.cmbSearchGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearchGubun.FormattingEnabled = True
        Me.cmbSearchGubun.ItemHeight = 16
        Me.cmbSearchGubun.Location = New System.Drawing.Point(544, 54)
        Me.cmbSearchGubun.Name = "cmbSearchGubun"
        Me.cmbSearchGubun.Size = New System.Drawing.Size(105, 22)
        Me.cmbSearchGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSearchGubun.TabIndex = 179
        Me.cmbSearchGubun.Visible = False
        '
        'lbToosuk
        '
        Me.lbToosuk.AutoSize = True
        Me.lbToosuk.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbToosuk.Location = New System.Drawing.Point(471, 57)
        Me.lbToosuk.Name = "lbToosuk"
        Me.lbToosuk.Size = New System.Drawing.Size(71, 15)
        Me.lbToosuk.TabIndex = 178
        Me.lbToosuk.Text = "투석구분"
        Me.lbToosuk.Visible = False
        '
        'chk기간
        '
        Me.chk기간.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.chk기간.AutoCheckOnClick = True
        Me.chk기간.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.chk기간.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chk기간.Location = New System.Drawing.Point(7, 55)
        Me.chk기간.Name = "chk기간"
        Me.chk기간.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.chk기간.Size = New System.Drawing.Size(48, 22)
        Me.chk기간.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chk기간.TabIndex = 160
        Me.chk기간.Text = "일자"
        Me.chk기간.TextColor = System.Drawing.Color.Black
        '
        'cmbGroup
        '
        Me.cmbGroup.DisplayMember = "Text"
        Me.cmbGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.ItemHeight = 16
        Me.cmbGroup.Location = New System.Drawing.Point(359, 54)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(105, 22)
        Me.cmbGroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbGroup.TabIndex = 8
        '
        'cmbSil_e
        '
        Me.cmbSil_e.DisplayMember = "Text"
        Me.cmbSil_e.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSil_e.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSil_e.FormattingEnabled = True
        Me.cmbSil_e.ItemHeight = 16
        Me.cmbSil_e.Location = New System.Drawing.Point(176, 29)
        Me.cmbSil_e.Name = "cmbSil_e"
        Me.cmbSil_e.Size = New System.Drawing.Size(116, 22)
        Me.cmbSil_e.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSil_e.TabIndex = 163
        '
        'cmbSil_s
        '
        Me.cmbSil_s.DisplayMember = "Text"
        Me.cmbSil_s.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSil_s.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSil_s.FormattingEnabled = True
        Me.cmbSil_s.ItemHeight = 16
        Me.cmbSil_s.Location = New System.Drawing.Point(57, 29)
        Me.cmbSil_s.Name = "cmbSil_s"
        Me.cmbSil_s.Size = New System.Drawing.Size(116, 22)
        Me.cmbSil_s.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbSil_s.TabIndex = 162
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 161
        Me.Label5.Text = "병실"
        '
        'dtiEymd
        '
        Me.dtiEymd.AllowEmptyState = False
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.Enabled = False
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(176, 55)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2019, 7, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEymd.TabIndex = 159
        Me.dtiEymd.Value = New Date(2019, 7, 18, 17, 38, 5, 234)
        '
        'cmbHyang
        '
        Me.cmbHyang.DisplayMember = "Text"
        Me.cmbHyang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbHyang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHyang.FormattingEnabled = True
        Me.cmbHyang.ItemHeight = 16
        Me.cmbHyang.Location = New System.Drawing.Point(544, 29)
        Me.cmbHyang.Name = "cmbHyang"
        Me.cmbHyang.Size = New System.Drawing.Size(105, 22)
        Me.cmbHyang.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbHyang.TabIndex = 158
        '
        'lblHyang
        '
        Me.lblHyang.AutoSize = True
        Me.lblHyang.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblHyang.Location = New System.Drawing.Point(470, 32)
        Me.lblHyang.Name = "lblHyang"
        Me.lblHyang.Size = New System.Drawing.Size(39, 15)
        Me.lblHyang.TabIndex = 157
        Me.lblHyang.Text = "약품"
        '
        'dtiEtime
        '
        Me.dtiEtime.AutoAdvance = True
        '
        '
        '
        Me.dtiEtime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEtime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiEtime.CustomFormat = "HH:mm"
        Me.dtiEtime.Enabled = False
        Me.dtiEtime.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        Me.dtiEtime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiEtime.IsPopupCalendarOpen = False
        Me.dtiEtime.Location = New System.Drawing.Point(413, 30)
        '
        '
        '
        Me.dtiEtime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEtime.MonthCalendar.ClearButtonVisible = True
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEtime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.DisplayMonth = New Date(2019, 8, 1, 0, 0, 0, 0)
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEtime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEtime.MonthCalendar.TodayButtonVisible = True
        Me.dtiEtime.Name = "dtiEtime"
        Me.dtiEtime.Size = New System.Drawing.Size(51, 21)
        Me.dtiEtime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiEtime.TabIndex = 156
        '
        'dtiStime
        '
        Me.dtiStime.AutoAdvance = True
        '
        '
        '
        Me.dtiStime.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiStime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiStime.CustomFormat = "HH:mm"
        Me.dtiStime.Enabled = False
        Me.dtiStime.Format = DevComponents.Editors.eDateTimePickerFormat.[Long]
        Me.dtiStime.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiStime.IsPopupCalendarOpen = False
        Me.dtiStime.Location = New System.Drawing.Point(359, 30)
        '
        '
        '
        Me.dtiStime.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiStime.MonthCalendar.ClearButtonVisible = True
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiStime.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.DisplayMonth = New Date(2019, 8, 1, 0, 0, 0, 0)
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiStime.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiStime.MonthCalendar.TodayButtonVisible = True
        Me.dtiStime.Name = "dtiStime"
        Me.dtiStime.Size = New System.Drawing.Size(51, 21)
        Me.dtiStime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiStime.TabIndex = 155
        '
        'chkTime
        '
        Me.chkTime.AutoSize = True
        '
        '
        '
        Me.chkTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTime.Location = New System.Drawing.Point(302, 31)
        Me.chkTime.Name = "chkTime"
        Me.chkTime.Size = New System.Drawing.Size(51, 18)
        Me.chkTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkTime.TabIndex = 154
        Me.chkTime.Text = "시간"
        Me.chkTime.TextColor = System.Drawing.Color.Black
        '
        'chkTewonYak
        '
        Me.chkTewonYak.AutoSize = True
        '
        '
        '
        Me.chkTewonYak.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkTewonYak.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkTewonYak.Location = New System.Drawing.Point(79, 88)
        Me.chkTewonYak.Name = "chkTewonYak"
        Me.chkTewonYak.Size = New System.Drawing.Size(64, 18)
        Me.chkTewonYak.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkTewonYak.TabIndex = 153
        Me.chkTewonYak.Text = "퇴원약"
        Me.chkTewonYak.TextColor = System.Drawing.Color.Blue
        '
        'cmbYsCode
        '
        Me.cmbYsCode.DisplayMember = "Text"
        Me.cmbYsCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYsCode.FormattingEnabled = True
        Me.cmbYsCode.ItemHeight = 16
        Me.cmbYsCode.Location = New System.Drawing.Point(736, 29)
        Me.cmbYsCode.Name = "cmbYsCode"
        Me.cmbYsCode.Size = New System.Drawing.Size(227, 22)
        Me.cmbYsCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbYsCode.TabIndex = 152
        '
        'cmbYongbup
        '
        Me.cmbYongbup.DisplayMember = "Text"
        Me.cmbYongbup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYongbup.FormattingEnabled = True
        Me.cmbYongbup.ItemHeight = 16
        Me.cmbYongbup.Location = New System.Drawing.Point(736, 2)
        Me.cmbYongbup.Name = "cmbYongbup"
        Me.cmbYongbup.Size = New System.Drawing.Size(227, 22)
        Me.cmbYongbup.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbYongbup.TabIndex = 148
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label10.Location = New System.Drawing.Point(691, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 15)
        Me.Label10.TabIndex = 147
        Me.Label10.Text = "용법"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(675, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "약수가"
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel3.Controls.Add(Me.optOk0)
        Me.FlowLayoutPanel3.Controls.Add(Me.optOk1)
        Me.FlowLayoutPanel3.Controls.Add(Me.optOk2)
        Me.FlowLayoutPanel3.Controls.Add(Me.optOk3)
        Me.FlowLayoutPanel3.Controls.Add(Me.opt미처리부분)
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(935, 72)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(326, 23)
        Me.FlowLayoutPanel3.TabIndex = 144
        Me.FlowLayoutPanel3.WrapContents = False
        '
        'optOk0
        '
        Me.optOk0.AutoSize = True
        '
        '
        '
        Me.optOk0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk0.Checked = True
        Me.optOk0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optOk0.CheckValue = "Y"
        Me.optOk0.Location = New System.Drawing.Point(1, 1)
        Me.optOk0.Margin = New System.Windows.Forms.Padding(1, 1, 0, 1)
        Me.optOk0.Name = "optOk0"
        Me.optOk0.Size = New System.Drawing.Size(51, 18)
        Me.optOk0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optOk0.TabIndex = 67
        Me.optOk0.Text = "전체"
        '
        'optOk1
        '
        Me.optOk1.AutoSize = True
        '
        '
        '
        Me.optOk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk1.Location = New System.Drawing.Point(52, 1)
        Me.optOk1.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.optOk1.Name = "optOk1"
        Me.optOk1.Size = New System.Drawing.Size(51, 18)
        Me.optOk1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optOk1.TabIndex = 68
        Me.optOk1.Text = "처리"
        '
        'optOk2
        '
        Me.optOk2.AutoSize = True
        '
        '
        '
        Me.optOk2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk2.Location = New System.Drawing.Point(103, 1)
        Me.optOk2.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.optOk2.Name = "optOk2"
        Me.optOk2.Size = New System.Drawing.Size(64, 18)
        Me.optOk2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optOk2.TabIndex = 66
        Me.optOk2.Text = "미처리"
        '
        'optOk3
        '
        Me.optOk3.AutoSize = True
        '
        '
        '
        Me.optOk3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk3.Location = New System.Drawing.Point(167, 1)
        Me.optOk3.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.optOk3.Name = "optOk3"
        Me.optOk3.Size = New System.Drawing.Size(51, 18)
        Me.optOk3.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optOk3.TabIndex = 69
        Me.optOk3.Text = "부분"
        '
        'opt미처리부분
        '
        Me.opt미처리부분.AutoSize = True
        '
        '
        '
        Me.opt미처리부분.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt미처리부분.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt미처리부분.Location = New System.Drawing.Point(218, 1)
        Me.opt미처리부분.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.opt미처리부분.Name = "opt미처리부분"
        Me.opt미처리부분.Size = New System.Drawing.Size(95, 18)
        Me.opt미처리부분.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.opt미처리부분.TabIndex = 70
        Me.opt미처리부분.Text = "미처리+부분"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FlowLayoutPanel2.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel2.Controls.Add(Me.optSort0)
        Me.FlowLayoutPanel2.Controls.Add(Me.optSort1)
        Me.FlowLayoutPanel2.Controls.Add(Me.optSort2)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(968, 44)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(293, 23)
        Me.FlowLayoutPanel2.TabIndex = 143
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 4)
        Me.Label7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "  정 렬  "
        '
        'optSort0
        '
        Me.optSort0.AutoSize = True
        '
        '
        '
        Me.optSort0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSort0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSort0.Checked = True
        Me.optSort0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optSort0.CheckValue = "Y"
        Me.optSort0.Location = New System.Drawing.Point(63, 1)
        Me.optSort0.Margin = New System.Windows.Forms.Padding(1)
        Me.optSort0.Name = "optSort0"
        Me.optSort0.Size = New System.Drawing.Size(51, 18)
        Me.optSort0.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optSort0.TabIndex = 67
        Me.optSort0.Text = "병동"
        '
        'optSort1
        '
        Me.optSort1.AutoSize = True
        '
        '
        '
        Me.optSort1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSort1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSort1.Location = New System.Drawing.Point(116, 1)
        Me.optSort1.Margin = New System.Windows.Forms.Padding(1)
        Me.optSort1.Name = "optSort1"
        Me.optSort1.Size = New System.Drawing.Size(76, 18)
        Me.optSort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optSort1.TabIndex = 68
        Me.optSort1.Text = "차트번호"
        '
        'optSort2
        '
        Me.optSort2.AutoSize = True
        '
        '
        '
        Me.optSort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSort2.Location = New System.Drawing.Point(194, 1)
        Me.optSort2.Margin = New System.Windows.Forms.Padding(1)
        Me.optSort2.Name = "optSort2"
        Me.optSort2.Size = New System.Drawing.Size(76, 18)
        Me.optSort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.optSort2.TabIndex = 66
        Me.optSort2.Text = "수진자명"
        '
        'chkAllTime
        '
        Me.chkAllTime.AutoSize = True
        '
        '
        '
        Me.chkAllTime.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkAllTime.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkAllTime.Location = New System.Drawing.Point(149, 88)
        Me.chkAllTime.Name = "chkAllTime"
        Me.chkAllTime.Size = New System.Drawing.Size(51, 18)
        Me.chkAllTime.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkAllTime.TabIndex = 140
        Me.chkAllTime.Text = "시간"
        Me.chkAllTime.TextColor = System.Drawing.Color.RoyalBlue
        '
        'chkNurseShow
        '
        Me.chkNurseShow.AutoSize = True
        '
        '
        '
        Me.chkNurseShow.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkNurseShow.Checked = True
        Me.chkNurseShow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNurseShow.CheckValue = "Y"
        Me.chkNurseShow.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkNurseShow.Location = New System.Drawing.Point(9, 88)
        Me.chkNurseShow.Name = "chkNurseShow"
        Me.chkNurseShow.Size = New System.Drawing.Size(64, 18)
        Me.chkNurseShow.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.chkNurseShow.TabIndex = 139
        Me.chkNurseShow.Text = "간호사"
        Me.chkNurseShow.TextColor = System.Drawing.Color.RoyalBlue
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnExit.Location = New System.Drawing.Point(1190, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(71, 34)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn화면저장, Me.btn화면초기화})
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.Red
        Me.btnExit.SymbolSize = 13.0!
        Me.btnExit.TabIndex = 138
        Me.btnExit.Text = "종료"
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
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnPrint.Location = New System.Drawing.Point(1116, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnPrint.Size = New System.Drawing.Size(71, 34)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrint.Symbol = ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 13.0!
        Me.btnPrint.TabIndex = 137
        Me.btnPrint.Text = "출력"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnSave.Location = New System.Drawing.Point(1042, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave.Size = New System.Drawing.Size(71, 34)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 13.0!
        Me.btnSave.TabIndex = 136
        Me.btnSave.Text = "저장"
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btnSearch.Location = New System.Drawing.Point(968, 3)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(71, 34)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 135
        Me.btnSearch.Text = "조회"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(314, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "그룹"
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
        Me.txtChart.Location = New System.Drawing.Point(515, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(170, 21)
        Me.txtChart.TabIndex = 6
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonEmpty
        Me.txtChart.WatermarkText = "전체조회"
        '
        'dtiSymd
        '
        Me.dtiSymd.AllowEmptyState = False
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(57, 55)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2019, 7, 1, 0, 0, 0, 0)
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(116, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.dtiSymd.TabIndex = 10
        Me.dtiSymd.Value = New Date(2019, 7, 18, 17, 38, 5, 234)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(470, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "차트"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(359, 3)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(105, 22)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbJinchal.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(298, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 15)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "진료실"
        '
        'cmbWard2
        '
        Me.cmbWard2.DisplayMember = "Text"
        Me.cmbWard2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard2.FormattingEnabled = True
        Me.cmbWard2.ItemHeight = 16
        Me.cmbWard2.Location = New System.Drawing.Point(176, 3)
        Me.cmbWard2.Name = "cmbWard2"
        Me.cmbWard2.Size = New System.Drawing.Size(116, 22)
        Me.cmbWard2.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWard2.TabIndex = 2
        '
        'cmbWard
        '
        Me.cmbWard.DisplayMember = "Text"
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.ItemHeight = 16
        Me.cmbWard.Location = New System.Drawing.Point(57, 3)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(116, 22)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.cmbWard.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "병동"
        '
        'sprActing
        '
        Me.sprActing.AccessibleDescription = "sprActing, Sheet1, Row 0, Column 0"
        Me.sprActing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprActing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprActing.EditModeReplace = True
        Me.sprActing.Location = New System.Drawing.Point(0, 120)
        Me.sprActing.Name = "sprActing"
        Me.sprActing.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprActing_Sheet1})
        Me.sprActing.Size = New System.Drawing.Size(1264, 741)
        Me.sprActing.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprActing.TabIndex = 94
        Me.sprActing.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Fixed
        '
        'sprActing_Sheet1
        '
        Me.sprActing_Sheet1.Reset()
        Me.sprActing_Sheet1.SheetName = "Acting"
        Me.sprActing_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprActing_Sheet1.ColumnCount = 38
        Me.sprActing_Sheet1.RowCount = 1
        Me.sprActing_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprActing_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성/나이"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "일자"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "G"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "일투"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "D"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "T1"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "Nurse1"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "T2"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "Nurse2"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "T3"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "Nurse3"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "T4"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 22).Value = "Nurse4"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 23).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 24).Value = "T5"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 25).Value = "Nurse5"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 26).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 27).Value = "T6"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 28).Value = "Nurse6"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 29).Value = "Time"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 30).Value = "참고사항"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 31).Value = "오더일자"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 32).Value = "처방의"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 33).Value = "처방일시"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 34).Value = "mdAuto"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 35).Value = "mdUser"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 36).Value = "mdDup"
        Me.sprActing_Sheet1.ColumnHeader.Cells.Get(0, 37).Value = "감량"
        Me.sprActing_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(0).Label = "병실"
        Me.sprActing_Sheet1.Columns.Get(0).Locked = True
        Me.sprActing_Sheet1.Columns.Get(0).Tag = "병실"
        Me.sprActing_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprActing_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.sprActing_Sheet1.Columns.Get(1).Locked = True
        Me.sprActing_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.sprActing_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(1).Width = 65.0!
        Me.sprActing_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(2).Label = "수진자"
        Me.sprActing_Sheet1.Columns.Get(2).Locked = True
        Me.sprActing_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.sprActing_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(2).Width = 65.0!
        Me.sprActing_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(3).Label = "성/나이"
        Me.sprActing_Sheet1.Columns.Get(3).Locked = True
        Me.sprActing_Sheet1.Columns.Get(3).Tag = "성/나이"
        Me.sprActing_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(3).Width = 50.0!
        Me.sprActing_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(4).Label = "일자"
        Me.sprActing_Sheet1.Columns.Get(4).Locked = True
        Me.sprActing_Sheet1.Columns.Get(4).Tag = "일자"
        Me.sprActing_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprActing_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprActing_Sheet1.Columns.Get(5).Locked = True
        Me.sprActing_Sheet1.Columns.Get(5).Tag = "코드"
        Me.sprActing_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprActing_Sheet1.Columns.Get(6).Locked = True
        Me.sprActing_Sheet1.Columns.Get(6).Tag = "명칭"
        Me.sprActing_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(6).Width = 220.0!
        Me.sprActing_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(7).Label = "G"
        Me.sprActing_Sheet1.Columns.Get(7).Locked = True
        Me.sprActing_Sheet1.Columns.Get(7).Tag = "G"
        Me.sprActing_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(7).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprActing_Sheet1.Columns.Get(8).Label = "일투"
        Me.sprActing_Sheet1.Columns.Get(8).Locked = True
        Me.sprActing_Sheet1.Columns.Get(8).Tag = "일투"
        Me.sprActing_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(8).Width = 50.0!
        Me.sprActing_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprActing_Sheet1.Columns.Get(9).Label = "D"
        Me.sprActing_Sheet1.Columns.Get(9).Locked = True
        Me.sprActing_Sheet1.Columns.Get(9).Tag = "D"
        Me.sprActing_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(10).Label = "용법"
        Me.sprActing_Sheet1.Columns.Get(10).Locked = True
        Me.sprActing_Sheet1.Columns.Get(10).Tag = "용법"
        Me.sprActing_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprActing_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(11).Label = "구분"
        Me.sprActing_Sheet1.Columns.Get(11).Tag = "구분"
        Me.sprActing_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(11).Width = 40.0!
        CheckBoxCellType1.Picture.[False] = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.[True] = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        CheckBoxCellType1.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(12).CellType = CheckBoxCellType1
        Me.sprActing_Sheet1.Columns.Get(12).Label = "T1"
        Me.sprActing_Sheet1.Columns.Get(12).Locked = True
        Me.sprActing_Sheet1.Columns.Get(12).Tag = "T1"
        Me.sprActing_Sheet1.Columns.Get(12).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(13).CellType = TextCellType1
        Me.sprActing_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(13).Label = "Nurse1"
        Me.sprActing_Sheet1.Columns.Get(13).Locked = True
        Me.sprActing_Sheet1.Columns.Get(13).Tag = "Nurse1"
        Me.sprActing_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(13).Width = 53.0!
        DateTimeCellType1.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType1.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType1.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType1.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType1.NullDisplay = "  :  "
        DateTimeCellType1.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType1.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(14).CellType = DateTimeCellType1
        Me.sprActing_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(14).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(14).Locked = True
        Me.sprActing_Sheet1.Columns.Get(14).Tag = "Time1"
        Me.sprActing_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(14).Width = 39.0!
        CheckBoxCellType2.Picture.[False] = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.[True] = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        CheckBoxCellType2.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(15).CellType = CheckBoxCellType2
        Me.sprActing_Sheet1.Columns.Get(15).Label = "T2"
        Me.sprActing_Sheet1.Columns.Get(15).Locked = True
        Me.sprActing_Sheet1.Columns.Get(15).Tag = "T2"
        Me.sprActing_Sheet1.Columns.Get(15).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(16).CellType = TextCellType2
        Me.sprActing_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(16).Label = "Nurse2"
        Me.sprActing_Sheet1.Columns.Get(16).Locked = True
        Me.sprActing_Sheet1.Columns.Get(16).Tag = "Nurse2"
        Me.sprActing_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(16).Width = 53.0!
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.NullDisplay = "  :  "
        DateTimeCellType2.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType2.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(17).CellType = DateTimeCellType2
        Me.sprActing_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(17).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(17).Locked = True
        Me.sprActing_Sheet1.Columns.Get(17).Tag = "Time2"
        Me.sprActing_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(17).Width = 39.0!
        CheckBoxCellType3.Picture.[False] = CType(resources.GetObject("resource.False2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.[True] = CType(resources.GetObject("resource.True2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled2"), System.Drawing.Image)
        CheckBoxCellType3.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed2"), System.Drawing.Image)
        CheckBoxCellType3.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(18).CellType = CheckBoxCellType3
        Me.sprActing_Sheet1.Columns.Get(18).Label = "T3"
        Me.sprActing_Sheet1.Columns.Get(18).Locked = True
        Me.sprActing_Sheet1.Columns.Get(18).Tag = "T3"
        Me.sprActing_Sheet1.Columns.Get(18).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(19).CellType = TextCellType3
        Me.sprActing_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(19).Label = "Nurse3"
        Me.sprActing_Sheet1.Columns.Get(19).Locked = True
        Me.sprActing_Sheet1.Columns.Get(19).Tag = "Nurse3"
        Me.sprActing_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(19).Width = 53.0!
        DateTimeCellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.NullDisplay = "  :  "
        DateTimeCellType3.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType3.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(20).CellType = DateTimeCellType3
        Me.sprActing_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(20).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(20).Locked = True
        Me.sprActing_Sheet1.Columns.Get(20).Tag = "Time3"
        Me.sprActing_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(20).Width = 39.0!
        CheckBoxCellType4.Picture.[False] = CType(resources.GetObject("resource.False3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.[True] = CType(resources.GetObject("resource.True3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled3"), System.Drawing.Image)
        CheckBoxCellType4.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed3"), System.Drawing.Image)
        CheckBoxCellType4.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(21).CellType = CheckBoxCellType4
        Me.sprActing_Sheet1.Columns.Get(21).Label = "T4"
        Me.sprActing_Sheet1.Columns.Get(21).Locked = True
        Me.sprActing_Sheet1.Columns.Get(21).Tag = "T4"
        Me.sprActing_Sheet1.Columns.Get(21).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(22).CellType = TextCellType4
        Me.sprActing_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(22).Label = "Nurse4"
        Me.sprActing_Sheet1.Columns.Get(22).Locked = True
        Me.sprActing_Sheet1.Columns.Get(22).Tag = "Nurse4"
        Me.sprActing_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(22).Width = 53.0!
        DateTimeCellType4.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType4.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType4.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType4.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType4.NullDisplay = "  :  "
        DateTimeCellType4.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType4.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(23).CellType = DateTimeCellType4
        Me.sprActing_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(23).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(23).Locked = True
        Me.sprActing_Sheet1.Columns.Get(23).Tag = "Time4"
        Me.sprActing_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(23).Width = 39.0!
        CheckBoxCellType5.Picture.[False] = CType(resources.GetObject("resource.False4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.[True] = CType(resources.GetObject("resource.True4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled4"), System.Drawing.Image)
        CheckBoxCellType5.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed4"), System.Drawing.Image)
        CheckBoxCellType5.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(24).CellType = CheckBoxCellType5
        Me.sprActing_Sheet1.Columns.Get(24).Label = "T5"
        Me.sprActing_Sheet1.Columns.Get(24).Locked = True
        Me.sprActing_Sheet1.Columns.Get(24).Tag = "T5"
        Me.sprActing_Sheet1.Columns.Get(24).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(25).CellType = TextCellType5
        Me.sprActing_Sheet1.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(25).Label = "Nurse5"
        Me.sprActing_Sheet1.Columns.Get(25).Locked = True
        Me.sprActing_Sheet1.Columns.Get(25).Tag = "Nurse5"
        Me.sprActing_Sheet1.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(25).Width = 53.0!
        DateTimeCellType5.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType5.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType5.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType5.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType5.NullDisplay = "  :  "
        DateTimeCellType5.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType5.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(26).CellType = DateTimeCellType5
        Me.sprActing_Sheet1.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(26).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(26).Locked = True
        Me.sprActing_Sheet1.Columns.Get(26).Tag = "Time5"
        Me.sprActing_Sheet1.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(26).Width = 39.0!
        CheckBoxCellType6.Picture.[False] = CType(resources.GetObject("resource.False5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.[True] = CType(resources.GetObject("resource.True5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled5"), System.Drawing.Image)
        CheckBoxCellType6.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed5"), System.Drawing.Image)
        CheckBoxCellType6.ThreeState = True
        Me.sprActing_Sheet1.Columns.Get(27).CellType = CheckBoxCellType6
        Me.sprActing_Sheet1.Columns.Get(27).Label = "T6"
        Me.sprActing_Sheet1.Columns.Get(27).Locked = True
        Me.sprActing_Sheet1.Columns.Get(27).Tag = "T6"
        Me.sprActing_Sheet1.Columns.Get(27).Width = 20.0!
        Me.sprActing_Sheet1.Columns.Get(28).CellType = TextCellType6
        Me.sprActing_Sheet1.Columns.Get(28).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(28).Label = "Nurse6"
        Me.sprActing_Sheet1.Columns.Get(28).Locked = True
        Me.sprActing_Sheet1.Columns.Get(28).Tag = "Nurse6"
        Me.sprActing_Sheet1.Columns.Get(28).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(28).Width = 53.0!
        DateTimeCellType6.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType6.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType6.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType6.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType6.NullDisplay = "  :  "
        DateTimeCellType6.TimeDefault = New Date(2025, 8, 4, 11, 5, 42, 0)
        DateTimeCellType6.UserDefinedFormat = "HH:mm"
        Me.sprActing_Sheet1.Columns.Get(29).CellType = DateTimeCellType6
        Me.sprActing_Sheet1.Columns.Get(29).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(29).Label = "Time"
        Me.sprActing_Sheet1.Columns.Get(29).Locked = True
        Me.sprActing_Sheet1.Columns.Get(29).Tag = "Time6"
        Me.sprActing_Sheet1.Columns.Get(29).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(29).Width = 39.0!
        Me.sprActing_Sheet1.Columns.Get(30).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(30).Label = "참고사항"
        Me.sprActing_Sheet1.Columns.Get(30).Locked = True
        Me.sprActing_Sheet1.Columns.Get(30).Tag = "참고사항"
        Me.sprActing_Sheet1.Columns.Get(30).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(30).Width = 173.0!
        Me.sprActing_Sheet1.Columns.Get(31).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(31).Label = "오더일자"
        Me.sprActing_Sheet1.Columns.Get(31).Locked = True
        Me.sprActing_Sheet1.Columns.Get(31).Tag = "오더일자"
        Me.sprActing_Sheet1.Columns.Get(31).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(31).Width = 70.0!
        Me.sprActing_Sheet1.Columns.Get(32).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(32).Label = "처방의"
        Me.sprActing_Sheet1.Columns.Get(32).Tag = "처방의"
        Me.sprActing_Sheet1.Columns.Get(32).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(32).Width = 80.0!
        Me.sprActing_Sheet1.Columns.Get(33).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprActing_Sheet1.Columns.Get(33).Label = "처방일시"
        Me.sprActing_Sheet1.Columns.Get(33).Tag = "처방일시"
        Me.sprActing_Sheet1.Columns.Get(33).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.Columns.Get(33).Width = 120.0!
        Me.sprActing_Sheet1.Columns.Get(34).CellType = TextCellType7
        Me.sprActing_Sheet1.Columns.Get(34).Label = "mdAuto"
        Me.sprActing_Sheet1.Columns.Get(34).Tag = "mdAuto"
        Me.sprActing_Sheet1.Columns.Get(34).Width = 0.0!
        Me.sprActing_Sheet1.Columns.Get(35).CellType = TextCellType8
        Me.sprActing_Sheet1.Columns.Get(35).Label = "mdUser"
        Me.sprActing_Sheet1.Columns.Get(35).Tag = "mdUser"
        Me.sprActing_Sheet1.Columns.Get(35).Width = 0.0!
        Me.sprActing_Sheet1.Columns.Get(36).CellType = TextCellType9
        Me.sprActing_Sheet1.Columns.Get(36).Label = "mdDup"
        Me.sprActing_Sheet1.Columns.Get(36).Tag = "mdDup"
        Me.sprActing_Sheet1.Columns.Get(36).Width = 0.0!
        Me.sprActing_Sheet1.Columns.Get(37).Label = "감량"
        Me.sprActing_Sheet1.Columns.Get(37).Tag = "감량"
        Me.sprActing_Sheet1.Columns.Get(37).Visible = False
        Me.sprActing_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.DefaultStyle.Locked = False
        Me.sprActing_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.sprActing_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprActing_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprActing_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprActing_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprActing_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprActing_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.sprActing_Sheet1.Protect = True
        Me.sprActing_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprActing_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprActing_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprActing_Sheet1.SheetCornerStyle.Locked = False
        Me.sprActing_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprActing_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprActing_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[Auto]
        Me.sprActing_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Bar
        '
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 843)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1264, 18)
        Me.Bar.TabIndex = 98
        Me.Bar.TextVisible = True
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Right
        Me.LabelX4.Location = New System.Drawing.Point(0, 0)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(62, 134)
        Me.LabelX4.Symbol = ChrW(&HF0C7)
        Me.LabelX4.SymbolColor = System.Drawing.Color.Black
        Me.LabelX4.SymbolSize = 25.0!
        Me.LabelX4.TabIndex = 0
        '
        'pnlSave
        '
        Me.pnlSave.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSave.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.pnlSave.Controls.Add(Me.LabelX4)
        Me.pnlSave.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSave.Location = New System.Drawing.Point(484, 308)
        Me.pnlSave.Name = "pnlSave"
        Me.pnlSave.Size = New System.Drawing.Size(315, 134)
        Me.pnlSave.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlSave.Style.BackColor1.Color = System.Drawing.Color.DimGray
        Me.pnlSave.Style.BackColor2.Color = System.Drawing.Color.Silver
        Me.pnlSave.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlSave.Style.BorderColor.Color = System.Drawing.Color.Black
        Me.pnlSave.Style.BorderWidth = 5
        Me.pnlSave.Style.Font = New System.Drawing.Font("휴먼모음T", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlSave.Style.ForeColor.Color = System.Drawing.Color.White
        Me.pnlSave.Style.GradientAngle = 90
        Me.pnlSave.TabIndex = 87
        Me.pnlSave.Text = "데이터를 저장중 입니다."
        Me.pnlSave.Visible = False
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.선택, Me.취소, Me.시간수정})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(123, 70)
        '
        '선택
        '
        Me.선택.Name = "선택"
        Me.선택.Size = New System.Drawing.Size(122, 22)
        Me.선택.Text = "선택"
        '
        '취소
        '
        Me.취소.Name = "취소"
        Me.취소.Size = New System.Drawing.Size(122, 22)
        Me.취소.Text = "취소"
        '
        '시간수정
        '
        Me.시간수정.Name = "시간수정"
        Me.시간수정.Size = New System.Drawing.Size(122, 22)
        Me.시간수정.Text = "시간수정"
        '
        'ctmsSearch
        '
        Me.ctmsSearch.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.기본항목으로설정})
        Me.ctmsSearch.Name = "ctmsSearch"
        Me.ctmsSearch.Size = New System.Drawing.Size(248, 26)
        '
        '기본항목으로설정
        '
        Me.기본항목으로설정.Name = "기본항목으로설정"
        Me.기본항목으로설정.Size = New System.Drawing.Size(247, 22)
        Me.기본항목으로설정.Text = "조회구분 - 기본값으로 설정하기"
        '
        'frmActing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.Bar)
        Me.Controls.Add(Me.pnlSave)
        Me.Controls.Add(Me.sprActing)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmActing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "병동별 Acting"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiEtime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiStime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprActing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprActing_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSave.ResumeLayout(False)
        Me.ctms.ResumeLayout(False)
        Me.ctmsSearch.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
