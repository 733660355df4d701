Partial Class frmPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPickup))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbGamRyang = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbSearchGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lbToosuk = New System.Windows.Forms.Label()
        Me.stPnlPState2 = New DevExpress.Utils.Layout.StackPanel()
        Me.chkPState6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState7 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState8 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState9 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState10 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.stPnlPState = New DevExpress.Utils.Layout.StackPanel()
        Me.chkPState1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkOnlyAddOrder = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOrder = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAllOrder = New DevExpress.XtraEditors.CheckEdit()
        Me.cmbYsCode = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkOrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkDC = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbSil_e = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbSil_s = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optSort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optSort0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn화면저장 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn화면초기화 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn1Month = New DevComponents.DotNetBar.ButtonX()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn7Day = New DevComponents.DotNetBar.ButtonX()
        Me.cmbGroup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btn1Day = New DevComponents.DotNetBar.ButtonX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EndDateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optOk2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOk1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.optOk0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkType6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkType0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbWard2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.spr_Pickup = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Pickup_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.ctmsDC = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.미처리 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DC처방 = New System.Windows.Forms.ToolStripMenuItem()
        Me.처방착오 = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.선택취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.전체선택취소ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsPickup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.픽업 = New System.Windows.Forms.ToolStripMenuItem()
        Me.픽업취소 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Hold = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlSave = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.stPnlPState2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stPnlPState2.SuspendLayout()
        CType(Me.stPnlPState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stPnlPState.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.chkOnlyAddOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllOrder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.EndDateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.spr_Pickup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Pickup_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctmsDC.SuspendLayout()
        Me.ctmsPickup.SuspendLayout()
        Me.pnlSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx1.Controls.Add(Me.cmbGamRyang)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.cmbSearchGubun)
        Me.PanelEx1.Controls.Add(Me.lbToosuk)
        Me.PanelEx1.Controls.Add(Me.stPnlPState2)
        Me.PanelEx1.Controls.Add(Me.stPnlPState)
        Me.PanelEx1.Controls.Add(Me.GroupBox4)
        Me.PanelEx1.Controls.Add(Me.cmbYsCode)
        Me.PanelEx1.Controls.Add(Me.Label9)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Controls.Add(Me.chkOrderDay)
        Me.PanelEx1.Controls.Add(Me.chkDC)
        Me.PanelEx1.Controls.Add(Me.cmbSil_e)
        Me.PanelEx1.Controls.Add(Me.cmbSil_s)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.GroupBox1)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btn1Month)
        Me.PanelEx1.Controls.Add(Me.btnSearch)
        Me.PanelEx1.Controls.Add(Me.btn7Day)
        Me.PanelEx1.Controls.Add(Me.cmbGroup)
        Me.PanelEx1.Controls.Add(Me.btn1Day)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.EndDateInput)
        Me.PanelEx1.Controls.Add(Me.txtChart)
        Me.PanelEx1.Controls.Add(Me.dtiSymd)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.GroupBox2)
        Me.PanelEx1.Controls.Add(Me.GroupBox3)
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
        Me.PanelEx1.Size = New System.Drawing.Size(1330, 137)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'cmbGamRyang
        '
        Me.cmbGamRyang.DisplayMember = "Text"
        Me.cmbGamRyang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGamRyang.FormattingEnabled = True
        Me.cmbGamRyang.ItemHeight = 16
        Me.cmbGamRyang.Location = New System.Drawing.Point(990, 32)
        Me.cmbGamRyang.Name = "cmbGamRyang"
        Me.cmbGamRyang.Size = New System.Drawing.Size(138, 22)
        Me.cmbGamRyang.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbGamRyang.TabIndex = 179
        Me.cmbGamRyang.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label8.Location = New System.Drawing.Point(851, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(135, 15)
        Me.Label8.TabIndex = 178
        Me.Label8.Text = "감량처방표시방법"
        Me.Label8.Visible = False
        '
        'cmbSearchGubun
        '
        Me.cmbSearchGubun.DisplayMember = "Text"
        Me.cmbSearchGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearchGubun.FormattingEnabled = True
        Me.cmbSearchGubun.ItemHeight = 16
        Me.cmbSearchGubun.Location = New System.Drawing.Point(738, 33)
        Me.cmbSearchGubun.Name = "cmbSearchGubun"
        Me.cmbSearchGubun.Size = New System.Drawing.Size(105, 22)
        Me.cmbSearchGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbSearchGubun.TabIndex = 177
        Me.cmbSearchGubun.Visible = False
        '
        'lbToosuk
        '
        Me.lbToosuk.AutoSize = True
        Me.lbToosuk.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lbToosuk.Location = New System.Drawing.Point(665, 36)
        Me.lbToosuk.Name = "lbToosuk"
        Me.lbToosuk.Size = New System.Drawing.Size(71, 15)
        Me.lbToosuk.TabIndex = 176
        Me.lbToosuk.Text = "투석구분"
        Me.lbToosuk.Visible = False
        '
        'stPnlPState2
        '
        Me.stPnlPState2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.stPnlPState2.Appearance.BorderColor = System.Drawing.Color.Black
        Me.stPnlPState2.Appearance.Options.UseBackColor = True
        Me.stPnlPState2.Appearance.Options.UseBorderColor = True
        Me.stPnlPState2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Single]
        Me.stPnlPState2.Controls.Add(Me.chkPState6)
        Me.stPnlPState2.Controls.Add(Me.chkPState7)
        Me.stPnlPState2.Controls.Add(Me.chkPState8)
        Me.stPnlPState2.Controls.Add(Me.chkPState9)
        Me.stPnlPState2.Controls.Add(Me.chkPState10)
        Me.stPnlPState2.Location = New System.Drawing.Point(57, 108)
        Me.stPnlPState2.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.stPnlPState2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.stPnlPState2.Name = "stPnlPState2"
        Me.stPnlPState2.Size = New System.Drawing.Size(407, 24)
        Me.stPnlPState2.TabIndex = 175
        '
        'chkPState6
        '
        Me.chkPState6.AutoSize = True
        '
        '
        '
        Me.chkPState6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState6.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState6.Location = New System.Drawing.Point(3, 4)
        Me.chkPState6.Name = "chkPState6"
        Me.chkPState6.Size = New System.Drawing.Size(41, 16)
        Me.chkPState6.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState6.TabIndex = 71
        Me.chkPState6.Text = "P6"
        '
        'chkPState7
        '
        Me.chkPState7.AutoSize = True
        '
        '
        '
        Me.chkPState7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState7.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState7.Location = New System.Drawing.Point(50, 4)
        Me.chkPState7.Name = "chkPState7"
        Me.chkPState7.Size = New System.Drawing.Size(41, 16)
        Me.chkPState7.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState7.TabIndex = 66
        Me.chkPState7.Text = "P7"
        '
        'chkPState8
        '
        Me.chkPState8.AutoSize = True
        '
        '
        '
        Me.chkPState8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState8.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState8.Location = New System.Drawing.Point(97, 4)
        Me.chkPState8.Name = "chkPState8"
        Me.chkPState8.Size = New System.Drawing.Size(41, 16)
        Me.chkPState8.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState8.TabIndex = 67
        Me.chkPState8.Text = "P8"
        '
        'chkPState9
        '
        Me.chkPState9.AutoSize = True
        '
        '
        '
        Me.chkPState9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState9.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState9.Location = New System.Drawing.Point(144, 4)
        Me.chkPState9.Name = "chkPState9"
        Me.chkPState9.Size = New System.Drawing.Size(41, 16)
        Me.chkPState9.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState9.TabIndex = 68
        Me.chkPState9.Text = "P9"
        '
        'chkPState10
        '
        Me.chkPState10.AutoSize = True
        '
        '
        '
        Me.chkPState10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState10.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState10.Location = New System.Drawing.Point(191, 4)
        Me.chkPState10.Name = "chkPState10"
        Me.chkPState10.Size = New System.Drawing.Size(49, 16)
        Me.chkPState10.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState10.TabIndex = 69
        Me.chkPState10.Text = "P10"
        '
        'stPnlPState
        '
        Me.stPnlPState.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.stPnlPState.Appearance.BorderColor = System.Drawing.Color.Black
        Me.stPnlPState.Appearance.Options.UseBackColor = True
        Me.stPnlPState.Appearance.Options.UseBorderColor = True
        Me.stPnlPState.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Single]
        Me.stPnlPState.Controls.Add(Me.chkPState1)
        Me.stPnlPState.Controls.Add(Me.chkPState2)
        Me.stPnlPState.Controls.Add(Me.chkPState3)
        Me.stPnlPState.Controls.Add(Me.chkPState4)
        Me.stPnlPState.Controls.Add(Me.chkPState5)
        Me.stPnlPState.Location = New System.Drawing.Point(57, 84)
        Me.stPnlPState.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.stPnlPState.LookAndFeel.UseDefaultLookAndFeel = False
        Me.stPnlPState.Name = "stPnlPState"
        Me.stPnlPState.Size = New System.Drawing.Size(407, 24)
        Me.stPnlPState.TabIndex = 174
        '
        'chkPState1
        '
        Me.chkPState1.AutoSize = True
        '
        '
        '
        Me.chkPState1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState1.Location = New System.Drawing.Point(3, 4)
        Me.chkPState1.Name = "chkPState1"
        Me.chkPState1.Size = New System.Drawing.Size(41, 16)
        Me.chkPState1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState1.TabIndex = 66
        Me.chkPState1.Text = "P1"
        '
        'chkPState2
        '
        Me.chkPState2.AutoSize = True
        '
        '
        '
        Me.chkPState2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState2.Location = New System.Drawing.Point(50, 4)
        Me.chkPState2.Name = "chkPState2"
        Me.chkPState2.Size = New System.Drawing.Size(41, 16)
        Me.chkPState2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState2.TabIndex = 67
        Me.chkPState2.Text = "P2"
        '
        'chkPState3
        '
        Me.chkPState3.AutoSize = True
        '
        '
        '
        Me.chkPState3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState3.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState3.Location = New System.Drawing.Point(97, 4)
        Me.chkPState3.Name = "chkPState3"
        Me.chkPState3.Size = New System.Drawing.Size(41, 16)
        Me.chkPState3.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState3.TabIndex = 68
        Me.chkPState3.Text = "P3"
        '
        'chkPState4
        '
        Me.chkPState4.AutoSize = True
        '
        '
        '
        Me.chkPState4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState4.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState4.Location = New System.Drawing.Point(144, 4)
        Me.chkPState4.Name = "chkPState4"
        Me.chkPState4.Size = New System.Drawing.Size(41, 16)
        Me.chkPState4.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState4.TabIndex = 69
        Me.chkPState4.Text = "P4"
        '
        'chkPState5
        '
        Me.chkPState5.AutoSize = True
        '
        '
        '
        Me.chkPState5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState5.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState5.Location = New System.Drawing.Point(191, 4)
        Me.chkPState5.Name = "chkPState5"
        Me.chkPState5.Size = New System.Drawing.Size(41, 16)
        Me.chkPState5.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkPState5.TabIndex = 70
        Me.chkPState5.Text = "P5"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkOnlyAddOrder)
        Me.GroupBox4.Controls.Add(Me.chkOrder)
        Me.GroupBox4.Controls.Add(Me.chkAllOrder)
        Me.GroupBox4.Location = New System.Drawing.Point(475, 57)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(305, 37)
        Me.GroupBox4.TabIndex = 173
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "조회방법"
        '
        'chkOnlyAddOrder
        '
        Me.chkOnlyAddOrder.Location = New System.Drawing.Point(189, 14)
        Me.chkOnlyAddOrder.Name = "chkOnlyAddOrder"
        Me.chkOnlyAddOrder.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOnlyAddOrder.Properties.Appearance.Options.UseFont = True
        Me.chkOnlyAddOrder.Properties.Caption = "추가처방만 조회"
        Me.chkOnlyAddOrder.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadioButton2
        Me.chkOnlyAddOrder.Properties.RadioGroupIndex = 100
        Me.chkOnlyAddOrder.Size = New System.Drawing.Size(109, 20)
        Me.chkOnlyAddOrder.TabIndex = 174
        Me.chkOnlyAddOrder.TabStop = False
        '
        'chkOrder
        '
        Me.chkOrder.Location = New System.Drawing.Point(83, 14)
        Me.chkOrder.Name = "chkOrder"
        Me.chkOrder.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrder.Properties.Appearance.Options.UseFont = True
        Me.chkOrder.Properties.Caption = "정기처방 조회"
        Me.chkOrder.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadioButton2
        Me.chkOrder.Properties.RadioGroupIndex = 100
        Me.chkOrder.Size = New System.Drawing.Size(104, 20)
        Me.chkOrder.TabIndex = 173
        Me.chkOrder.TabStop = False
        '
        'chkAllOrder
        '
        Me.chkAllOrder.EditValue = True
        Me.chkAllOrder.Location = New System.Drawing.Point(6, 14)
        Me.chkAllOrder.Name = "chkAllOrder"
        Me.chkAllOrder.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllOrder.Properties.Appearance.Options.UseFont = True
        Me.chkAllOrder.Properties.Caption = "전체 조회"
        Me.chkAllOrder.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgRadioButton2
        Me.chkAllOrder.Properties.RadioGroupIndex = 100
        Me.chkAllOrder.Size = New System.Drawing.Size(76, 20)
        Me.chkAllOrder.TabIndex = 172
        '
        'cmbYsCode
        '
        Me.cmbYsCode.DisplayMember = "Text"
        Me.cmbYsCode.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYsCode.FormattingEnabled = True
        Me.cmbYsCode.ItemHeight = 16
        Me.cmbYsCode.Location = New System.Drawing.Point(910, 6)
        Me.cmbYsCode.Name = "cmbYsCode"
        Me.cmbYsCode.Size = New System.Drawing.Size(218, 22)
        Me.cmbYsCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbYsCode.TabIndex = 171
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label9.Location = New System.Drawing.Point(849, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 15)
        Me.Label9.TabIndex = 170
        Me.Label9.Text = "약수가"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 15)
        Me.Label7.TabIndex = 169
        Me.Label7.Text = "분류"
        '
        'chkOrderDay
        '
        Me.chkOrderDay.AutoSize = True
        '
        '
        '
        Me.chkOrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkOrderDay.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkOrderDay.Location = New System.Drawing.Point(393, 32)
        Me.chkOrderDay.Name = "chkOrderDay"
        Me.chkOrderDay.Size = New System.Drawing.Size(94, 19)
        Me.chkOrderDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkOrderDay.TabIndex = 129
        Me.chkOrderDay.Text = "처방일자별"
        '
        'chkDC
        '
        Me.chkDC.AutoSize = True
        '
        '
        '
        Me.chkDC.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDC.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkDC.Location = New System.Drawing.Point(295, 32)
        Me.chkDC.Name = "chkDC"
        Me.chkDC.Size = New System.Drawing.Size(96, 19)
        Me.chkDC.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkDC.TabIndex = 128
        Me.chkDC.Text = "D/C 리스트"
        Me.chkDC.TextColor = System.Drawing.Color.DarkMagenta
        '
        'cmbSil_e
        '
        Me.cmbSil_e.DisplayMember = "Text"
        Me.cmbSil_e.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSil_e.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSil_e.FormattingEnabled = True
        Me.cmbSil_e.ItemHeight = 16
        Me.cmbSil_e.Location = New System.Drawing.Point(176, 32)
        Me.cmbSil_e.Name = "cmbSil_e"
        Me.cmbSil_e.Size = New System.Drawing.Size(116, 22)
        Me.cmbSil_e.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbSil_e.TabIndex = 166
        '
        'cmbSil_s
        '
        Me.cmbSil_s.DisplayMember = "Text"
        Me.cmbSil_s.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSil_s.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSil_s.FormattingEnabled = True
        Me.cmbSil_s.ItemHeight = 16
        Me.cmbSil_s.Location = New System.Drawing.Point(57, 32)
        Me.cmbSil_s.Name = "cmbSil_s"
        Me.cmbSil_s.Size = New System.Drawing.Size(116, 22)
        Me.cmbSil_s.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbSil_s.TabIndex = 165
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 15)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "병실"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optSort2)
        Me.GroupBox1.Controls.Add(Me.optSort1)
        Me.GroupBox1.Controls.Add(Me.optSort0)
        Me.GroupBox1.Location = New System.Drawing.Point(910, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(224, 37)
        Me.GroupBox1.TabIndex = 80
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "정렬"
        '
        'optSort2
        '
        Me.optSort2.AutoSize = True
        '
        '
        '
        Me.optSort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSort2.Location = New System.Drawing.Point(145, 15)
        Me.optSort2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optSort2.Name = "optSort2"
        Me.optSort2.Size = New System.Drawing.Size(76, 18)
        Me.optSort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optSort2.TabIndex = 66
        Me.optSort2.Text = "수진자명"
        '
        'optSort1
        '
        Me.optSort1.AutoSize = True
        '
        '
        '
        Me.optSort1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optSort1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optSort1.Location = New System.Drawing.Point(68, 15)
        Me.optSort1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optSort1.Name = "optSort1"
        Me.optSort1.Size = New System.Drawing.Size(76, 18)
        Me.optSort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optSort1.TabIndex = 68
        Me.optSort1.Text = "차트번호"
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
        Me.optSort0.Location = New System.Drawing.Point(16, 15)
        Me.optSort0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optSort0.Name = "optSort0"
        Me.optSort0.Size = New System.Drawing.Size(51, 18)
        Me.optSort0.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optSort0.TabIndex = 67
        Me.optSort0.Text = "병동"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnExit.Location = New System.Drawing.Point(1239, 68)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(75, 56)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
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
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnPrint.Location = New System.Drawing.Point(1161, 68)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnPrint.Size = New System.Drawing.Size(75, 56)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnPrint.Symbol = ChrW(&HF02F)
        Me.btnPrint.SymbolSize = 13.0!
        Me.btnPrint.TabIndex = 137
        Me.btnPrint.Text = "출력"
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSave.Location = New System.Drawing.Point(1239, 9)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave.Size = New System.Drawing.Size(75, 56)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnSave.Symbol = ChrW(&HF0C7)
        Me.btnSave.SymbolSize = 13.0!
        Me.btnSave.TabIndex = 136
        Me.btnSave.Text = "저장"
        '
        'btn1Month
        '
        Me.btn1Month.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1Month.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn1Month.ColorTable = DevComponents.DotNetBar.eButtonColor.Gray
        Me.btn1Month.Location = New System.Drawing.Point(375, 59)
        Me.btn1Month.Name = "btn1Month"
        Me.btn1Month.Size = New System.Drawing.Size(39, 21)
        Me.btn1Month.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btn1Month.TabIndex = 127
        Me.btn1Month.Text = "월"
        Me.btn1Month.TextColor = System.Drawing.Color.White
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btnSearch.Location = New System.Drawing.Point(1161, 9)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSearch.Size = New System.Drawing.Size(75, 56)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btnSearch.Symbol = ChrW(&HF002)
        Me.btnSearch.SymbolSize = 13.0!
        Me.btnSearch.TabIndex = 135
        Me.btnSearch.Text = "조회"
        '
        'btn7Day
        '
        Me.btn7Day.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn7Day.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn7Day.ColorTable = DevComponents.DotNetBar.eButtonColor.Gray
        Me.btn7Day.Location = New System.Drawing.Point(335, 59)
        Me.btn7Day.Name = "btn7Day"
        Me.btn7Day.Size = New System.Drawing.Size(39, 21)
        Me.btn7Day.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btn7Day.TabIndex = 126
        Me.btn7Day.Text = "주"
        Me.btn7Day.TextColor = System.Drawing.Color.White
        '
        'cmbGroup
        '
        Me.cmbGroup.DisplayMember = "Text"
        Me.cmbGroup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGroup.FormattingEnabled = True
        Me.cmbGroup.ItemHeight = 16
        Me.cmbGroup.Location = New System.Drawing.Point(738, 7)
        Me.cmbGroup.Name = "cmbGroup"
        Me.cmbGroup.Size = New System.Drawing.Size(105, 22)
        Me.cmbGroup.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbGroup.TabIndex = 8
        '
        'btn1Day
        '
        Me.btn1Day.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1Day.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn1Day.ColorTable = DevComponents.DotNetBar.eButtonColor.Gray
        Me.btn1Day.Location = New System.Drawing.Point(295, 59)
        Me.btn1Day.Name = "btn1Day"
        Me.btn1Day.Size = New System.Drawing.Size(39, 21)
        Me.btn1Day.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.btn1Day.TabIndex = 125
        Me.btn1Day.Text = "당일"
        Me.btn1Day.TextColor = System.Drawing.Color.White
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(697, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "그룹"
        '
        'EndDateInput
        '
        Me.EndDateInput.AllowEmptyState = False
        '
        '
        '
        Me.EndDateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.EndDateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.EndDateInput.ButtonDropDown.Visible = True
        Me.EndDateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.EndDateInput.IsPopupCalendarOpen = False
        Me.EndDateInput.Location = New System.Drawing.Point(176, 59)
        '
        '
        '
        Me.EndDateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.EndDateInput.MonthCalendar.ClearButtonVisible = True
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.EndDateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDateInput.MonthCalendar.DisplayMonth = New Date(2019, 7, 1, 0, 0, 0, 0)
        Me.EndDateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.EndDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.EndDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.EndDateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.EndDateInput.MonthCalendar.TodayButtonVisible = True
        Me.EndDateInput.Name = "EndDateInput"
        Me.EndDateInput.Size = New System.Drawing.Size(116, 21)
        Me.EndDateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.EndDateInput.TabIndex = 11
        Me.EndDateInput.Value = New Date(2025, 1, 20, 15, 59, 42, 767)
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
        Me.txtChart.Location = New System.Drawing.Point(520, 7)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(170, 21)
        Me.txtChart.TabIndex = 6
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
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
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(57, 59)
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
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.dtiSymd.TabIndex = 10
        Me.dtiSymd.Value = New Date(2025, 1, 20, 15, 59, 42, 777)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 15)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "기간"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(478, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "차트"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optOk2)
        Me.GroupBox2.Controls.Add(Me.optOk1)
        Me.GroupBox2.Controls.Add(Me.optOk0)
        Me.GroupBox2.Location = New System.Drawing.Point(910, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(184, 37)
        Me.GroupBox2.TabIndex = 81
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "처리여부"
        '
        'optOk2
        '
        Me.optOk2.AutoSize = True
        '
        '
        '
        Me.optOk2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk2.Checked = True
        Me.optOk2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optOk2.CheckValue = "Y"
        Me.optOk2.Location = New System.Drawing.Point(121, 15)
        Me.optOk2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optOk2.Name = "optOk2"
        Me.optOk2.Size = New System.Drawing.Size(64, 18)
        Me.optOk2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optOk2.TabIndex = 66
        Me.optOk2.Text = "미처리"
        '
        'optOk1
        '
        Me.optOk1.AutoSize = True
        '
        '
        '
        Me.optOk1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk1.Location = New System.Drawing.Point(69, 15)
        Me.optOk1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optOk1.Name = "optOk1"
        Me.optOk1.Size = New System.Drawing.Size(51, 18)
        Me.optOk1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optOk1.TabIndex = 68
        Me.optOk1.Text = "처리"
        '
        'optOk0
        '
        Me.optOk0.AutoSize = True
        '
        '
        '
        Me.optOk0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.optOk0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.optOk0.Location = New System.Drawing.Point(17, 15)
        Me.optOk0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.optOk0.Name = "optOk0"
        Me.optOk0.Size = New System.Drawing.Size(51, 18)
        Me.optOk0.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.optOk0.TabIndex = 67
        Me.optOk0.Text = "전체"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkType6)
        Me.GroupBox3.Controls.Add(Me.chkType5)
        Me.GroupBox3.Controls.Add(Me.chkType4)
        Me.GroupBox3.Controls.Add(Me.chkType3)
        Me.GroupBox3.Controls.Add(Me.chkType2)
        Me.GroupBox3.Controls.Add(Me.chkType1)
        Me.GroupBox3.Controls.Add(Me.chkType0)
        Me.GroupBox3.Location = New System.Drawing.Point(475, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(414, 37)
        Me.GroupBox3.TabIndex = 82
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "자료구분"
        '
        'chkType6
        '
        Me.chkType6.AutoSize = True
        '
        '
        '
        Me.chkType6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkType6.Location = New System.Drawing.Point(331, 15)
        Me.chkType6.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType6.Name = "chkType6"
        Me.chkType6.Size = New System.Drawing.Size(80, 19)
        Me.chkType6.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType6.TabIndex = 135
        Me.chkType6.Text = "물리치료"
        '
        'chkType5
        '
        Me.chkType5.AutoSize = True
        '
        '
        '
        Me.chkType5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkType5.Location = New System.Drawing.Point(266, 18)
        Me.chkType5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType5.Name = "chkType5"
        Me.chkType5.Size = New System.Drawing.Size(64, 16)
        Me.chkType5.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType5.TabIndex = 134
        Me.chkType5.Text = "방사선"
        '
        'chkType4
        '
        Me.chkType4.AutoSize = True
        '
        '
        '
        Me.chkType4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkType4.Location = New System.Drawing.Point(214, 18)
        Me.chkType4.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType4.Name = "chkType4"
        Me.chkType4.Size = New System.Drawing.Size(51, 16)
        Me.chkType4.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType4.TabIndex = 133
        Me.chkType4.Text = "검사"
        '
        'chkType3
        '
        Me.chkType3.AutoSize = True
        '
        '
        '
        Me.chkType3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkType3.Location = New System.Drawing.Point(162, 18)
        Me.chkType3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType3.Name = "chkType3"
        Me.chkType3.Size = New System.Drawing.Size(51, 16)
        Me.chkType3.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType3.TabIndex = 132
        Me.chkType3.Text = "처치"
        '
        'chkType2
        '
        Me.chkType2.AutoSize = True
        '
        '
        '
        Me.chkType2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkType2.Location = New System.Drawing.Point(110, 18)
        Me.chkType2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType2.Name = "chkType2"
        Me.chkType2.Size = New System.Drawing.Size(51, 16)
        Me.chkType2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType2.TabIndex = 131
        Me.chkType2.Text = "주사"
        '
        'chkType1
        '
        Me.chkType1.AutoSize = True
        '
        '
        '
        Me.chkType1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.chkType1.Location = New System.Drawing.Point(58, 18)
        Me.chkType1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkType1.Name = "chkType1"
        Me.chkType1.Size = New System.Drawing.Size(51, 16)
        Me.chkType1.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType1.TabIndex = 130
        Me.chkType1.Text = "투약"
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
        Me.chkType0.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.chkType0.Location = New System.Drawing.Point(6, 15)
        Me.chkType0.Margin = New System.Windows.Forms.Padding(3, 3, 2, 3)
        Me.chkType0.Name = "chkType0"
        Me.chkType0.Size = New System.Drawing.Size(54, 19)
        Me.chkType0.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.chkType0.TabIndex = 129
        Me.chkType0.Text = "전체"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 16
        Me.cmbJinchal.Location = New System.Drawing.Point(359, 6)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(105, 22)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbJinchal.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(298, 9)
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
        Me.cmbWard2.Location = New System.Drawing.Point(176, 6)
        Me.cmbWard2.Name = "cmbWard2"
        Me.cmbWard2.Size = New System.Drawing.Size(116, 22)
        Me.cmbWard2.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbWard2.TabIndex = 2
        '
        'cmbWard
        '
        Me.cmbWard.DisplayMember = "Text"
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.ItemHeight = 16
        Me.cmbWard.Location = New System.Drawing.Point(57, 6)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(116, 22)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbWard.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "병동"
        '
        'spr_Pickup
        '
        Me.spr_Pickup.AccessibleDescription = "spr_Pickup, Sheet1, Row 0, Column 0"
        Me.spr_Pickup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_Pickup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_Pickup.Location = New System.Drawing.Point(0, 137)
        Me.spr_Pickup.Name = "spr_Pickup"
        Me.spr_Pickup.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Pickup_Sheet1})
        Me.spr_Pickup.Size = New System.Drawing.Size(1330, 724)
        Me.spr_Pickup.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.spr_Pickup.TabIndex = 76
        Me.spr_Pickup.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr_Pickup_Sheet1
        '
        Me.spr_Pickup_Sheet1.Reset()
        Me.spr_Pickup_Sheet1.SheetName = "Sheet1"
        Me.spr_Pickup_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Pickup_Sheet1.ColumnCount = 22
        Me.spr_Pickup_Sheet1.RowCount = 50
        Me.spr_Pickup_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_Pickup_Sheet1.Cells.Get(0, 13).Value = 0
        Me.spr_Pickup_Sheet1.Cells.Get(1, 13).Value = 0
        Me.spr_Pickup_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성/나이"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "감량"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일투"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "D"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "총"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "구분"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "참고사항"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "P"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "D/C"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "P"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "오더일자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "기간"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "접수자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "접수일시"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 20).Value = "DC픽업유저"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 21).Value = "DC픽업일시"
        Me.spr_Pickup_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(0).Label = "병실"
        Me.spr_Pickup_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_Pickup_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_Pickup_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_Pickup_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(2).Label = "수진자"
        Me.spr_Pickup_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.spr_Pickup_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(3).Label = "성/나이"
        Me.spr_Pickup_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(3).Tag = "성/나이"
        Me.spr_Pickup_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(3).Width = 48.0!
        Me.spr_Pickup_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(4).Label = "코드"
        Me.spr_Pickup_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(4).Tag = "코드"
        Me.spr_Pickup_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(5).Label = "명칭"
        Me.spr_Pickup_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(5).Tag = "명칭"
        Me.spr_Pickup_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(5).Width = 230.0!
        Me.spr_Pickup_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(6).Label = "감량"
        Me.spr_Pickup_Sheet1.Columns.Get(6).Tag = "감량"
        Me.spr_Pickup_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(6).Width = 48.0!
        Me.spr_Pickup_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(7).Label = "일투"
        Me.spr_Pickup_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(7).Tag = "일투"
        Me.spr_Pickup_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(7).Width = 50.0!
        Me.spr_Pickup_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(8).Label = "D"
        Me.spr_Pickup_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(8).Tag = "D"
        Me.spr_Pickup_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(8).Width = 20.0!
        Me.spr_Pickup_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(9).Label = "총"
        Me.spr_Pickup_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(9).Tag = "총"
        Me.spr_Pickup_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(9).Width = 25.0!
        Me.spr_Pickup_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(10).Label = "용법"
        Me.spr_Pickup_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(10).Tag = "용법"
        Me.spr_Pickup_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(11).Label = "구분"
        Me.spr_Pickup_Sheet1.Columns.Get(11).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(11).Tag = "구분"
        Me.spr_Pickup_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(11).Width = 40.0!
        Me.spr_Pickup_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(12).Label = "참고사항"
        Me.spr_Pickup_Sheet1.Columns.Get(12).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(12).Tag = "참고사항"
        Me.spr_Pickup_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(12).Width = 140.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminateDisabled = CType(resources.GetObject("resource.IndeterminateDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.IndeterminatePressed = CType(resources.GetObject("resource.IndeterminatePressed"), System.Drawing.Image)
        CheckBoxCellType1.Picture.[True] = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled"), System.Drawing.Image)
        CheckBoxCellType1.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed"), System.Drawing.Image)
        CheckBoxCellType1.ThreeState = True
        Me.spr_Pickup_Sheet1.Columns.Get(13).CellType = CheckBoxCellType1
        Me.spr_Pickup_Sheet1.Columns.Get(13).Label = "P"
        Me.spr_Pickup_Sheet1.Columns.Get(13).Tag = "P"
        Me.spr_Pickup_Sheet1.Columns.Get(13).Width = 20.0!
        Me.spr_Pickup_Sheet1.Columns.Get(14).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.spr_Pickup_Sheet1.Columns.Get(14).CellType = TextCellType1
        Me.spr_Pickup_Sheet1.Columns.Get(14).ForeColor = System.Drawing.Color.Red
        Me.spr_Pickup_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(14).Label = "D/C"
        Me.spr_Pickup_Sheet1.Columns.Get(14).Tag = "D/C"
        Me.spr_Pickup_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(14).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(14).Width = 81.0!
        CheckBoxCellType2.Picture.False = CType(resources.GetObject("resource.False1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalseDisabled = CType(resources.GetObject("resource.FalseDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.FalsePressed = CType(resources.GetObject("resource.FalsePressed1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.[True] = CType(resources.GetObject("resource.True1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TrueDisabled = CType(resources.GetObject("resource.TrueDisabled1"), System.Drawing.Image)
        CheckBoxCellType2.Picture.TruePressed = CType(resources.GetObject("resource.TruePressed1"), System.Drawing.Image)
        Me.spr_Pickup_Sheet1.Columns.Get(15).CellType = CheckBoxCellType2
        Me.spr_Pickup_Sheet1.Columns.Get(15).Tag = "DCP"
        Me.spr_Pickup_Sheet1.Columns.Get(15).Width = 22.0!
        Me.spr_Pickup_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(16).Label = "오더일자"
        Me.spr_Pickup_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(16).Tag = "오더일자"
        Me.spr_Pickup_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(16).Width = 80.0!
        Me.spr_Pickup_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(17).Label = "기간"
        Me.spr_Pickup_Sheet1.Columns.Get(17).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(17).Tag = "기간"
        Me.spr_Pickup_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(17).Width = 160.0!
        Me.spr_Pickup_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(18).Label = "접수자"
        Me.spr_Pickup_Sheet1.Columns.Get(18).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(18).Tag = "접수자"
        Me.spr_Pickup_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(19).Label = "접수일시"
        Me.spr_Pickup_Sheet1.Columns.Get(19).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(19).Tag = "접수일시"
        Me.spr_Pickup_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(19).Width = 120.0!
        Me.spr_Pickup_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(20).Label = "DC픽업유저"
        Me.spr_Pickup_Sheet1.Columns.Get(20).Tag = "DC픽업유저"
        Me.spr_Pickup_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(20).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(20).Width = 80.0!
        Me.spr_Pickup_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(21).Label = "DC픽업일시"
        Me.spr_Pickup_Sheet1.Columns.Get(21).Tag = "DC픽업일시"
        Me.spr_Pickup_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(21).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(21).Width = 120.0!
        Me.spr_Pickup_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Pickup_Sheet1.Protect = True
        Me.spr_Pickup_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Pickup_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Pickup_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_Pickup_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_Pickup_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'ctmsDC
        '
        Me.ctmsDC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.미처리, Me.DC처방, Me.처방착오, Me.전체선택ToolStripMenuItem, Me.선택ToolStripMenuItem, Me.선택취소ToolStripMenuItem, Me.전체선택취소ToolStripMenuItem})
        Me.ctmsDC.Name = "ctmsDC"
        Me.ctmsDC.Size = New System.Drawing.Size(147, 158)
        '
        '미처리
        '
        Me.미처리.Name = "미처리"
        Me.미처리.Size = New System.Drawing.Size(146, 22)
        Me.미처리.Text = "미처리"
        Me.미처리.Visible = False
        '
        'DC처방
        '
        Me.DC처방.Name = "DC처방"
        Me.DC처방.Size = New System.Drawing.Size(146, 22)
        Me.DC처방.Text = "DC처방"
        Me.DC처방.Visible = False
        '
        '처방착오
        '
        Me.처방착오.Name = "처방착오"
        Me.처방착오.Size = New System.Drawing.Size(146, 22)
        Me.처방착오.Text = "처방착오"
        Me.처방착오.Visible = False
        '
        '전체선택ToolStripMenuItem
        '
        Me.전체선택ToolStripMenuItem.Name = "전체선택ToolStripMenuItem"
        Me.전체선택ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.전체선택ToolStripMenuItem.Text = "전체선택"
        '
        '선택ToolStripMenuItem
        '
        Me.선택ToolStripMenuItem.Name = "선택ToolStripMenuItem"
        Me.선택ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.선택ToolStripMenuItem.Text = "선택"
        '
        '선택취소ToolStripMenuItem
        '
        Me.선택취소ToolStripMenuItem.Name = "선택취소ToolStripMenuItem"
        Me.선택취소ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.선택취소ToolStripMenuItem.Text = "선택취소"
        '
        '전체선택취소ToolStripMenuItem
        '
        Me.전체선택취소ToolStripMenuItem.Name = "전체선택취소ToolStripMenuItem"
        Me.전체선택취소ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.전체선택취소ToolStripMenuItem.Text = "전체선택취소"
        '
        'ctmsPickup
        '
        Me.ctmsPickup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.픽업, Me.픽업취소, Me.Hold})
        Me.ctmsPickup.Name = "ctmsDC"
        Me.ctmsPickup.Size = New System.Drawing.Size(123, 70)
        '
        '픽업
        '
        Me.픽업.Name = "픽업"
        Me.픽업.Size = New System.Drawing.Size(122, 22)
        Me.픽업.Text = "픽업"
        '
        '픽업취소
        '
        Me.픽업취소.Name = "픽업취소"
        Me.픽업취소.Size = New System.Drawing.Size(122, 22)
        Me.픽업취소.Text = "픽업취소"
        '
        'Hold
        '
        Me.Hold.Name = "Hold"
        Me.Hold.Size = New System.Drawing.Size(122, 22)
        Me.Hold.Text = "Hold"
        '
        'pnlSave
        '
        Me.pnlSave.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlSave.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnlSave.Controls.Add(Me.LabelX4)
        Me.pnlSave.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlSave.Location = New System.Drawing.Point(475, 387)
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
        Me.pnlSave.TabIndex = 83
        Me.pnlSave.Text = "데이터를 저장중 입니다."
        Me.pnlSave.Visible = False
        '
        'LabelX4
        '
        '
        '
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelX4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Left
        Me.LabelX4.Location = New System.Drawing.Point(0, 0)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(62, 134)
        Me.LabelX4.Symbol = ChrW(&HF0C7)
        Me.LabelX4.SymbolColor = System.Drawing.Color.Black
        Me.LabelX4.SymbolSize = 25.0!
        Me.LabelX4.TabIndex = 0
        '
        'frmPickup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1330, 861)
        Me.Controls.Add(Me.pnlSave)
        Me.Controls.Add(Me.spr_Pickup)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPickup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "병동별 Pickup"
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx1.PerformLayout()
        CType(Me.stPnlPState2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stPnlPState2.ResumeLayout(False)
        Me.stPnlPState2.PerformLayout()
        CType(Me.stPnlPState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stPnlPState.ResumeLayout(False)
        Me.stPnlPState.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.chkOnlyAddOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllOrder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.EndDateInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.spr_Pickup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Pickup_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctmsDC.ResumeLayout(False)
        Me.ctmsPickup.ResumeLayout(False)
        Me.pnlSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
