Partial Class frmEMRWardRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEMRWardRecord))
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.ControlContainerItem1 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ControlContainerItem2 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.ButtonItem9 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem10 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem11 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem12 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem13 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem14 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.ControlContainerItem4 = New DevComponents.DotNetBar.ControlContainerItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.swbNurseCode = New DevComponents.DotNetBar.Controls.SwitchButton()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.com_Nurse = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mBatch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mBatch_ns = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mBatch_Injuk = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mBatch_Vital = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mBatch_Search = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mCode = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btnDispSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDispReset = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mStatistics = New DevComponents.DotNetBar.ButtonX()
        Me.btnNsDRG = New DevComponents.DotNetBar.ButtonItem()
        Me.com_Kwamok = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.dt_IbYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txt_Sex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_yuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_bscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dt_ymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.lblNurseCode = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbWard = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.sTab_main = New DevComponents.DotNetBar.SuperTabControl()
        Me.TabP_NurseRecord = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.ExpandableSplitter2 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.stab_Ns = New DevComponents.DotNetBar.SuperTabControl()
        Me.pnlNurseRecord = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.stabiNs = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnlNsDRG = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.SuperTabItem4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.com_nShift = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnCC = New DevComponents.DotNetBar.ButtonItem()
        Me.pnlNurseCode = New DevComponents.DotNetBar.PanelEx()
        Me.Tab_NurseRecord = New DevComponents.DotNetBar.SuperTabItem()
        Me.pnl_insulin = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.stabi_insulin = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_IOSheet = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_IOSheet = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_HTreatment = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_HTreatment = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_HMedication = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_HMedication = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_TPR = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_TPR = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_Treatment = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_Treatment = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_Vital = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_Vital = New DevComponents.DotNetBar.SuperTabItem()
        Me.TabP_Medication = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tab_Medication = New DevComponents.DotNetBar.SuperTabItem()
        Me.ExpandableSplitter1 = New DevComponents.DotNetBar.ExpandableSplitter()
        Me.PanelEx3.SuspendLayout()
        CType(Me.dt_IbYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_ymd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.sTab_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.sTab_main.SuspendLayout()
        Me.TabP_NurseRecord.SuspendLayout()
        CType(Me.stab_Ns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stab_Ns.SuspendLayout()
        Me.SuspendLayout()
        'StyleManager1
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = CType(5, DevComponents.DotNetBar.eStyle)
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(198, Byte), Integer)))
        'ControlContainerItem1
        Me.ControlContainerItem1.AllowItemResize = True
        Me.ControlContainerItem1.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem1.Name = "ControlContainerItem1"
        'ControlContainerItem2
        Me.ControlContainerItem2.AllowItemResize = False
        Me.ControlContainerItem2.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem2.Name = "ControlContainerItem2"
        'ButtonItem9
        Me.ButtonItem9.ColorTable = DevComponents.DotNetBar.eButtonColor.Office2007WithBackground
        Me.ButtonItem9.ImagePaddingHorizontal = 30
        Me.ButtonItem9.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem9.Name = "ButtonItem9"
        Me.ButtonItem9.SubItemsExpandWidth = 14
        Me.ButtonItem9.Symbol = ChrW(&HF002)
        Me.ButtonItem9.Text = "환자조회"
        'ButtonItem10
        Me.ButtonItem10.ImagePaddingHorizontal = 30
        Me.ButtonItem10.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem10.Name = "ButtonItem10"
        Me.ButtonItem10.SubItemsExpandWidth = 14
        Me.ButtonItem10.Symbol = ChrW(&HF044)
        Me.ButtonItem10.Text = "코드등록"
        'ButtonItem11
        Me.ButtonItem11.BeginGroup = True
        Me.ButtonItem11.ImagePaddingHorizontal = 50
        Me.ButtonItem11.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem11.Name = "ButtonItem11"
        Me.ButtonItem11.SubItemsExpandWidth = 14
        Me.ButtonItem11.Symbol = ChrW(&HF0C7)
        Me.ButtonItem11.Text = "저장"
        'ButtonItem12
        Me.ButtonItem12.ImagePaddingHorizontal = 50
        Me.ButtonItem12.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem12.Name = "ButtonItem12"
        Me.ButtonItem12.SubItemsExpandWidth = 14
        Me.ButtonItem12.Symbol = ChrW(&HF014)
        Me.ButtonItem12.Text = "삭제"
        'ButtonItem13
        Me.ButtonItem13.ImagePaddingHorizontal = 50
        Me.ButtonItem13.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem13.Name = "ButtonItem13"
        Me.ButtonItem13.SubItemsExpandWidth = 14
        Me.ButtonItem13.Symbol = ChrW(&HF01E)
        Me.ButtonItem13.Text = "취소"
        'ButtonItem14
        Me.ButtonItem14.ImagePaddingHorizontal = 50
        Me.ButtonItem14.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem14.Name = "ButtonItem14"
        Me.ButtonItem14.SubItemsExpandWidth = 14
        Me.ButtonItem14.Symbol = ChrW(&HF02F)
        Me.ButtonItem14.Text = "출력"
        'ButtonItem1
        Me.ButtonItem1.BeginGroup = True
        Me.ButtonItem1.ImagePaddingHorizontal = 50
        Me.ButtonItem1.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItemsExpandWidth = 14
        Me.ButtonItem1.Symbol = ChrW(&HF011)
        Me.ButtonItem1.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonItem1.Text = "종료"
        'ControlContainerItem4
        Me.ControlContainerItem4.AllowItemResize = False
        Me.ControlContainerItem4.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.ControlContainerItem4.Name = "ControlContainerItem4"
        'PanelEx3
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.swbNurseCode)
        Me.PanelEx3.Controls.Add(Me.LabelX5)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.Controls.Add(Me.com_Nurse)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.Controls.Add(Me.btn_mPrint)
        Me.PanelEx3.Controls.Add(Me.btn_mCancel)
        Me.PanelEx3.Controls.Add(Me.btn_mDelete)
        Me.PanelEx3.Controls.Add(Me.btn_mSave)
        Me.PanelEx3.Controls.Add(Me.btn_mBatch)
        Me.PanelEx3.Controls.Add(Me.btn_mCode)
        Me.PanelEx3.Controls.Add(Me.btn_mExit)
        Me.PanelEx3.Controls.Add(Me.btn_mStatistics)
        Me.PanelEx3.Controls.Add(Me.com_Kwamok)
        Me.PanelEx3.Controls.Add(Me.com_jinchal)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.dt_IbYmd)
        Me.PanelEx3.Controls.Add(Me.txt_Sex)
        Me.PanelEx3.Controls.Add(Me.txt_yuhyung)
        Me.PanelEx3.Controls.Add(Me.txt_bscode)
        Me.PanelEx3.Controls.Add(Me.dt_ymd)
        Me.PanelEx3.Controls.Add(Me.txt_suName)
        Me.PanelEx3.Controls.Add(Me.txt_chart)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.LabelX3)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.LabelX12)
        Me.PanelEx3.Controls.Add(Me.lblNurseCode)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(1264, 78)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 58
        'swbNurseCode
        Me.swbNurseCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.swbNurseCode.Location = New System.Drawing.Point(796, 52)
        Me.swbNurseCode.Name = "swbNurseCode"
        Me.swbNurseCode.Size = New System.Drawing.Size(56, 21)
        Me.swbNurseCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.swbNurseCode.SwitchWidth = 26
        Me.swbNurseCode.TabIndex = 92
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(207, 30)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(79, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 91
        Me.LabelX5.Text = "진료과목"
        Me.LabelX5.Visible = False
        'LabelX8
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(207, 5)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 90
        Me.LabelX8.Text = "수진자명"
        'com_Nurse
        Me.com_Nurse.DisplayMember = "Text"
        Me.com_Nurse.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Nurse.FormattingEnabled = True
        Me.com_Nurse.ItemHeight = 15
        Me.com_Nurse.Location = New System.Drawing.Point(292, 52)
        Me.com_Nurse.Name = "com_Nurse"
        Me.com_Nurse.Size = New System.Drawing.Size(115, 21)
        Me.com_Nurse.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Nurse.TabIndex = 3
        'LabelX6
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(207, 52)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(92, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 67
        Me.LabelX6.Text = "담당간호사"
        'btn_mPrint
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.Location = New System.Drawing.Point(1173, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mPrint.Size = New System.Drawing.Size(87, 32)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 89
        Me.btn_mPrint.Text = "출력"
        'btn_mCancel
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.Location = New System.Drawing.Point(1083, 5)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mCancel.Size = New System.Drawing.Size(87, 32)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 89
        Me.btn_mCancel.Text = "취소"
        'btn_mDelete
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mDelete.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mDelete.Location = New System.Drawing.Point(993, 5)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mDelete.Size = New System.Drawing.Size(87, 32)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 15.0!
        Me.btn_mDelete.TabIndex = 89
        Me.btn_mDelete.Text = "삭제"
        'btn_mSave
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.Location = New System.Drawing.Point(903, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSave.Size = New System.Drawing.Size(87, 32)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 89
        Me.btn_mSave.Text = "저장"
        'btn_mBatch
        Me.btn_mBatch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mBatch.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mBatch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mBatch.Location = New System.Drawing.Point(993, 40)
        Me.btn_mBatch.Name = "btn_mBatch"
        Me.btn_mBatch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mBatch.Size = New System.Drawing.Size(87, 32)
        Me.btn_mBatch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mBatch.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_mBatch_ns, Me.btn_mBatch_Injuk, Me.btn_mBatch_Vital, Me.btn_mBatch_Search})
        Me.btn_mBatch.Symbol = ChrW(&HF019)
        Me.btn_mBatch.SymbolSize = 15.0!
        Me.btn_mBatch.TabIndex = 89
        Me.btn_mBatch.Text = "일괄처리"
        'btn_mBatch_ns
        Me.btn_mBatch_ns.GlobalItem = False
        Me.btn_mBatch_ns.Name = "btn_mBatch_ns"
        Me.btn_mBatch_ns.Text = "간호기록지"
        'btn_mBatch_Injuk
        Me.btn_mBatch_Injuk.GlobalItem = False
        Me.btn_mBatch_Injuk.Name = "btn_mBatch_Injuk"
        Me.btn_mBatch_Injuk.Text = "투약기록지"
        'btn_mBatch_Vital
        Me.btn_mBatch_Vital.GlobalItem = False
        Me.btn_mBatch_Vital.Name = "btn_mBatch_Vital"
        Me.btn_mBatch_Vital.Text = "Vital Sign"
        'btn_mBatch_Search
        Me.btn_mBatch_Search.GlobalItem = False
        Me.btn_mBatch_Search.Name = "btn_mBatch_Search"
        Me.btn_mBatch_Search.Text = "일괄처리조회"
        'btn_mCode
        Me.btn_mCode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCode.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mCode.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCode.Location = New System.Drawing.Point(903, 40)
        Me.btn_mCode.Name = "btn_mCode"
        Me.btn_mCode.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mCode.Size = New System.Drawing.Size(87, 32)
        Me.btn_mCode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCode.Symbol = ChrW(&HF00B)
        Me.btn_mCode.SymbolSize = 15.0!
        Me.btn_mCode.TabIndex = 88
        Me.btn_mCode.Text = "코드등록"
        'btn_mExit
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.Location = New System.Drawing.Point(1173, 40)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(87, 32)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDispSave, Me.btnDispReset})
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 87
        Me.btn_mExit.Text = "종료"
        'btnDispSave
        Me.btnDispSave.GlobalItem = False
        Me.btnDispSave.Name = "btnDispSave"
        Me.btnDispSave.Text = "화면저장"
        'btnDispReset
        Me.btnDispReset.GlobalItem = False
        Me.btnDispReset.Name = "btnDispReset"
        Me.btnDispReset.Text = "화면초기화"
        'btn_mStatistics
        Me.btn_mStatistics.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mStatistics.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mStatistics.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn_mStatistics.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mStatistics.Location = New System.Drawing.Point(1083, 40)
        Me.btn_mStatistics.Name = "btn_mStatistics"
        Me.btn_mStatistics.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mStatistics.Size = New System.Drawing.Size(87, 32)
        Me.btn_mStatistics.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mStatistics.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnNsDRG})
        Me.btn_mStatistics.Symbol = ChrW(&HF080)
        Me.btn_mStatistics.SymbolSize = 15.0!
        Me.btn_mStatistics.TabIndex = 86
        Me.btn_mStatistics.Text = "통계"
        'btnNsDRG
        Me.btnNsDRG.GlobalItem = False
        Me.btnNsDRG.Name = "btnNsDRG"
        Me.btnNsDRG.Text = "환자기본점검표"
        'com_Kwamok
        Me.com_Kwamok.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Kwamok.DropDownHeight = 200
        Me.com_Kwamok.DropDownWidth = 150
        Me.com_Kwamok.IntegralHeight = False
        Me.com_Kwamok.ItemHeight = 16
        Me.com_Kwamok.Location = New System.Drawing.Point(292, 28)
        Me.com_Kwamok.Name = "com_Kwamok"
        Me.com_Kwamok.Size = New System.Drawing.Size(169, 22)
        Me.com_Kwamok.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Kwamok.TabIndex = 85
        Me.com_Kwamok.Visible = False
        'com_jinchal
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.DropDownWidth = 150
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(79, 28)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(116, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 85
        Me.com_jinchal.Visible = False
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(3, 28)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 84
        Me.LabelX4.Text = "진료실"
        Me.LabelX4.Visible = False
        'dt_IbYmd
        Me.dt_IbYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_IbYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_IbYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_IbYmd.ButtonDropDown.Visible = True
        Me.dt_IbYmd.Enabled = False
        Me.dt_IbYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dt_IbYmd.IsPopupCalendarOpen = False
        Me.dt_IbYmd.Location = New System.Drawing.Point(735, 5)
        Me.dt_IbYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_IbYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_IbYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_IbYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_IbYmd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        Me.dt_IbYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_IbYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_IbYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_IbYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_IbYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_IbYmd.Name = "dt_IbYmd"
        Me.dt_IbYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_IbYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_IbYmd.TabIndex = 2
        'txt_Sex
        Me.txt_Sex.Border.Class = "TextBoxBorder"
        Me.txt_Sex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Sex.Location = New System.Drawing.Point(368, 5)
        Me.txt_Sex.Name = "txt_Sex"
        Me.txt_Sex.PreventEnterBeep = True
        Me.txt_Sex.Size = New System.Drawing.Size(47, 21)
        Me.txt_Sex.TabIndex = 1
        Me.txt_Sex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_yuhyung
        Me.txt_yuhyung.Border.Class = "TextBoxBorder"
        Me.txt_yuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_yuhyung.Location = New System.Drawing.Point(139, 5)
        Me.txt_yuhyung.Name = "txt_yuhyung"
        Me.txt_yuhyung.PreventEnterBeep = True
        Me.txt_yuhyung.Size = New System.Drawing.Size(21, 21)
        Me.txt_yuhyung.TabIndex = 1
        Me.txt_yuhyung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txt_bscode
        Me.txt_bscode.Border.Class = "TextBoxBorder"
        Me.txt_bscode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_bscode.Location = New System.Drawing.Point(551, 5)
        Me.txt_bscode.Name = "txt_bscode"
        Me.txt_bscode.PreventEnterBeep = True
        Me.txt_bscode.Size = New System.Drawing.Size(98, 21)
        Me.txt_bscode.TabIndex = 1
        'dt_ymd
        Me.dt_ymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_ymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt_ymd.ButtonDropDown.Visible = True
        Me.dt_ymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Right
        Me.dt_ymd.IsPopupCalendarOpen = False
        Me.dt_ymd.Location = New System.Drawing.Point(79, 52)
        Me.dt_ymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_ymd.MonthCalendar.ClearButtonVisible = True
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_ymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.DisplayMonth = New Date(2017, 7, 1, 0, 0, 0, 0)
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_ymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_ymd.MonthCalendar.TodayButtonVisible = True
        Me.dt_ymd.Name = "dt_ymd"
        Me.dt_ymd.Size = New System.Drawing.Size(116, 21)
        Me.dt_ymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_ymd.TabIndex = 2
        Me.dt_ymd.WatermarkAlignment = DevComponents.Editors.eTextAlignment.Far
        'txt_suName
        Me.txt_suName.Border.Class = "TextBoxBorder"
        Me.txt_suName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_suName.Location = New System.Drawing.Point(292, 5)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(74, 21)
        Me.txt_suName.TabIndex = 1
        'txt_chart
        Me.txt_chart.Border.Class = "TextBoxBorder"
        Me.txt_chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_chart.Location = New System.Drawing.Point(79, 5)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(59, 21)
        Me.txt_chart.TabIndex = 1
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(3, 52)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(79, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 67
        Me.LabelX1.Text = "진료일자"
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(477, 5)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(54, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 67
        Me.LabelX3.Text = "병실"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(663, 5)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(79, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 67
        Me.LabelX2.Text = "입원일자"
        'LabelX12
        Me.LabelX12.AutoSize = True
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.FontBold = True
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(4, 5)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(79, 18)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 67
        Me.LabelX12.Text = "차트번호"
        'lblNurseCode
        Me.lblNurseCode.AutoSize = True
        Me.lblNurseCode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNurseCode.FontBold = True
        Me.lblNurseCode.ForeColor = System.Drawing.Color.Blue
        Me.lblNurseCode.Location = New System.Drawing.Point(696, 54)
        Me.lblNurseCode.Name = "lblNurseCode"
        Me.lblNurseCode.Size = New System.Drawing.Size(104, 18)
        Me.lblNurseCode.Symbol = ChrW(&HF0DA)
        Me.lblNurseCode.SymbolSize = 10.0!
        Me.lblNurseCode.TabIndex = 93
        Me.lblNurseCode.Text = "간호기록묶음"
        'SuperTabControlPanel1
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(200, 100)
        Me.SuperTabControlPanel1.TabIndex = 0
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.PanelEx5)
        Me.PanelEx1.Controls.Add(Me.PanelEx6)
        Me.PanelEx1.Controls.Add(Me.PanelEx4)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 78)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(341, 783)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 62
        Me.PanelEx1.Text = "PanelEx1"
        'PanelEx5
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(0, 56)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(341, 727)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx5.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 5
        Me.PanelEx5.Text = "PanelEx5"
        'PanelEx6
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.cmbWard)
        Me.PanelEx6.Controls.Add(Me.com_bydong)
        Me.PanelEx6.Controls.Add(Me.LabelX9)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx6.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(341, 28)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx6.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx6.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 15
        'cmbWard
        Me.cmbWard.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbWard.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbWard.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbWard.DropDownHeight = 150
        Me.cmbWard.DropDownWidth = 150
        Me.cmbWard.FormattingEnabled = True
        Me.cmbWard.IntegralHeight = False
        Me.cmbWard.ItemHeight = 16
        Me.cmbWard.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.cmbWard.Location = New System.Drawing.Point(214, 3)
        Me.cmbWard.Name = "cmbWard"
        Me.cmbWard.Size = New System.Drawing.Size(114, 22)
        Me.cmbWard.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbWard.TabIndex = 84
        'ComboItem3
        Me.ComboItem3.Text = "ComboItem1"
        'ComboItem4
        Me.ComboItem4.Text = "ComboItem2"
        'com_bydong
        Me.com_bydong.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.DropDownHeight = 150
        Me.com_bydong.DropDownWidth = 150
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.com_bydong.Location = New System.Drawing.Point(98, 3)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(114, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 83
        'ComboItem1
        Me.ComboItem1.Text = "ComboItem1"
        'ComboItem2
        Me.ComboItem2.Text = "ComboItem2"
        'LabelX9
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(21, 6)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(79, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 82
        Me.LabelX9.Text = "조회조건"
        'PanelEx4
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(341, 28)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx4.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 1
        Me.PanelEx4.Text = "환자리스트"
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.sTab_main)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(346, 78)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(918, 783)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 66
        Me.PanelEx2.Text = "PanelEx2"
        'sTab_main
        Me.sTab_main.ControlBox.CloseBox.Name = ""
        Me.sTab_main.ControlBox.MenuBox.Name = ""
        Me.sTab_main.ControlBox.Name = ""
        Me.sTab_main.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.sTab_main.ControlBox.MenuBox, Me.sTab_main.ControlBox.CloseBox})
        Me.sTab_main.ControlBox.Visible = False
        Me.sTab_main.Controls.Add(Me.TabP_NurseRecord)
        Me.sTab_main.Controls.Add(Me.pnl_insulin)
        Me.sTab_main.Controls.Add(Me.TabP_IOSheet)
        Me.sTab_main.Controls.Add(Me.TabP_HTreatment)
        Me.sTab_main.Controls.Add(Me.TabP_HMedication)
        Me.sTab_main.Controls.Add(Me.TabP_TPR)
        Me.sTab_main.Controls.Add(Me.TabP_Treatment)
        Me.sTab_main.Controls.Add(Me.TabP_Vital)
        Me.sTab_main.Controls.Add(Me.TabP_Medication)
        Me.sTab_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab_main.Location = New System.Drawing.Point(0, 0)
        Me.sTab_main.Name = "sTab_main"
        Me.sTab_main.ReorderTabsEnabled = True
        Me.sTab_main.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.sTab_main.SelectedTabIndex = 0
        Me.sTab_main.Size = New System.Drawing.Size(918, 783)
        Me.sTab_main.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sTab_main.TabHorizontalSpacing = 3
        Me.sTab_main.TabIndex = 0
        Me.sTab_main.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Tab_NurseRecord, Me.tab_Medication, Me.tab_Vital, Me.tab_Treatment, Me.tab_TPR, Me.tab_HMedication, Me.tab_HTreatment, Me.tab_IOSheet, Me.stabi_insulin})
        Me.sTab_main.TabVerticalSpacing = 2
        Me.sTab_main.Text = "SuperTabControl1"
        'TabP_NurseRecord
        Me.TabP_NurseRecord.Controls.Add(Me.ExpandableSplitter2)
        Me.TabP_NurseRecord.Controls.Add(Me.stab_Ns)
        Me.TabP_NurseRecord.Controls.Add(Me.pnlNurseCode)
        Me.TabP_NurseRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_NurseRecord.Location = New System.Drawing.Point(0, 24)
        Me.TabP_NurseRecord.Name = "TabP_NurseRecord"
        Me.TabP_NurseRecord.Size = New System.Drawing.Size(918, 759)
        Me.TabP_NurseRecord.TabIndex = 1
        Me.TabP_NurseRecord.TabItem = Me.Tab_NurseRecord
        'ExpandableSplitter2
        Me.ExpandableSplitter2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter2.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ExpandableSplitter2.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter2.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter2.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter2.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandableSplitter2.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ExpandableSplitter2.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter2.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter2.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter2.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter2.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter2.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter2.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter2.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandableSplitter2.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter2.Location = New System.Drawing.Point(437, 0)
        Me.ExpandableSplitter2.Name = "ExpandableSplitter2"
        Me.ExpandableSplitter2.Size = New System.Drawing.Size(5, 759)
        Me.ExpandableSplitter2.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter2.TabIndex = 77
        Me.ExpandableSplitter2.TabStop = False
        'stab_Ns
        Me.stab_Ns.ControlBox.CloseBox.Name = ""
        Me.stab_Ns.ControlBox.MenuBox.Name = ""
        Me.stab_Ns.ControlBox.Name = ""
        Me.stab_Ns.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stab_Ns.ControlBox.MenuBox, Me.stab_Ns.ControlBox.CloseBox})
        Me.stab_Ns.ControlBox.Visible = False
        Me.stab_Ns.Controls.Add(Me.pnlNurseRecord)
        Me.stab_Ns.Controls.Add(Me.pnlNsDRG)
        Me.stab_Ns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.stab_Ns.Location = New System.Drawing.Point(0, 0)
        Me.stab_Ns.Name = "stab_Ns"
        Me.stab_Ns.ReorderTabsEnabled = True
        Me.stab_Ns.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stab_Ns.SelectedTabIndex = 0
        Me.stab_Ns.Size = New System.Drawing.Size(442, 759)
        Me.stab_Ns.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.stab_Ns.TabIndex = 5
        Me.stab_Ns.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.stabiNs, Me.SuperTabItem4, Me.com_nShift, Me.btnCC})
        Me.stab_Ns.Text = "SuperTabControl1"
        'pnlNurseRecord
        Me.pnlNurseRecord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNurseRecord.Location = New System.Drawing.Point(0, 28)
        Me.pnlNurseRecord.Name = "pnlNurseRecord"
        Me.pnlNurseRecord.Size = New System.Drawing.Size(442, 731)
        Me.pnlNurseRecord.TabIndex = 1
        Me.pnlNurseRecord.TabItem = Me.stabiNs
        'stabiNs
        Me.stabiNs.AttachedControl = Me.pnlNurseRecord
        Me.stabiNs.GlobalItem = False
        Me.stabiNs.Name = "stabiNs"
        Me.stabiNs.Text = "간호기록"
        'pnlNsDRG
        Me.pnlNsDRG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNsDRG.Location = New System.Drawing.Point(0, 28)
        Me.pnlNsDRG.Name = "pnlNsDRG"
        Me.pnlNsDRG.Size = New System.Drawing.Size(442, 731)
        Me.pnlNsDRG.TabIndex = 0
        Me.pnlNsDRG.TabItem = Me.SuperTabItem4
        'SuperTabItem4
        Me.SuperTabItem4.AttachedControl = Me.pnlNsDRG
        Me.SuperTabItem4.GlobalItem = False
        Me.SuperTabItem4.Name = "SuperTabItem4"
        Me.SuperTabItem4.Text = "점검기록"
        'com_nShift
        Me.com_nShift.BeginGroup = True
        Me.com_nShift.ComboWidth = 100
        Me.com_nShift.DropDownHeight = 106
        Me.com_nShift.DropDownWidth = 100
        Me.com_nShift.ItemHeight = 16
        Me.com_nShift.Name = "com_nShift"
        'btnCC
        Me.btnCC.Name = "btnCC"
        Me.btnCC.Text = "간호묶음"
        'pnlNurseCode
        Me.pnlNurseCode.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlNurseCode.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlNurseCode.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlNurseCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlNurseCode.Location = New System.Drawing.Point(442, 0)
        Me.pnlNurseCode.Name = "pnlNurseCode"
        Me.pnlNurseCode.Size = New System.Drawing.Size(476, 759)
        Me.pnlNurseCode.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnlNurseCode.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlNurseCode.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlNurseCode.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlNurseCode.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlNurseCode.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnlNurseCode.Style.GradientAngle = 90
        Me.pnlNurseCode.TabIndex = 0
        Me.pnlNurseCode.Text = "PanelEx6"
        Me.pnlNurseCode.Visible = False
        'Tab_NurseRecord
        Me.Tab_NurseRecord.AttachedControl = Me.TabP_NurseRecord
        Me.Tab_NurseRecord.GlobalItem = False
        Me.Tab_NurseRecord.Name = "Tab_NurseRecord"
        Me.Tab_NurseRecord.Tag = "간호기록"
        Me.Tab_NurseRecord.Text = "간호기록지"
        'pnl_insulin
        Me.pnl_insulin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl_insulin.Location = New System.Drawing.Point(0, 24)
        Me.pnl_insulin.Name = "pnl_insulin"
        Me.pnl_insulin.Size = New System.Drawing.Size(918, 759)
        Me.pnl_insulin.TabIndex = 0
        Me.pnl_insulin.TabItem = Me.stabi_insulin
        'stabi_insulin
        Me.stabi_insulin.AttachedControl = Me.pnl_insulin
        Me.stabi_insulin.GlobalItem = False
        Me.stabi_insulin.Name = "stabi_insulin"
        Me.stabi_insulin.Tag = "인슐린"
        Me.stabi_insulin.Text = "인슐린"
        Me.stabi_insulin.Visible = False
        'TabP_IOSheet
        Me.TabP_IOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_IOSheet.Location = New System.Drawing.Point(0, 24)
        Me.TabP_IOSheet.Name = "TabP_IOSheet"
        Me.TabP_IOSheet.Size = New System.Drawing.Size(918, 759)
        Me.TabP_IOSheet.TabIndex = 0
        Me.TabP_IOSheet.TabItem = Me.tab_IOSheet
        'tab_IOSheet
        Me.tab_IOSheet.AttachedControl = Me.TabP_IOSheet
        Me.tab_IOSheet.GlobalItem = False
        Me.tab_IOSheet.Name = "tab_IOSheet"
        Me.tab_IOSheet.Tag = "I/O Sheet"
        Me.tab_IOSheet.Text = "I/O Sheet"
        'TabP_HTreatment
        Me.TabP_HTreatment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_HTreatment.Location = New System.Drawing.Point(0, 24)
        Me.TabP_HTreatment.Name = "TabP_HTreatment"
        Me.TabP_HTreatment.Size = New System.Drawing.Size(918, 759)
        Me.TabP_HTreatment.TabIndex = 0
        Me.TabP_HTreatment.TabItem = Me.tab_HTreatment
        'tab_HTreatment
        Me.tab_HTreatment.AttachedControl = Me.TabP_HTreatment
        Me.tab_HTreatment.GlobalItem = False
        Me.tab_HTreatment.Name = "tab_HTreatment"
        Me.tab_HTreatment.Tag = "한방간호및처치"
        Me.tab_HTreatment.Text = "한방간호및처치"
        Me.tab_HTreatment.Visible = False
        'TabP_HMedication
        Me.TabP_HMedication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_HMedication.Location = New System.Drawing.Point(0, 24)
        Me.TabP_HMedication.Name = "TabP_HMedication"
        Me.TabP_HMedication.Size = New System.Drawing.Size(918, 759)
        Me.TabP_HMedication.TabIndex = 0
        Me.TabP_HMedication.TabItem = Me.tab_HMedication
        'tab_HMedication
        Me.tab_HMedication.AttachedControl = Me.TabP_HMedication
        Me.tab_HMedication.GlobalItem = False
        Me.tab_HMedication.Name = "tab_HMedication"
        Me.tab_HMedication.Tag = "한방투약"
        Me.tab_HMedication.Text = "한방투약기록지"
        'TabP_TPR
        Me.TabP_TPR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_TPR.Location = New System.Drawing.Point(0, 24)
        Me.TabP_TPR.Name = "TabP_TPR"
        Me.TabP_TPR.Size = New System.Drawing.Size(918, 759)
        Me.TabP_TPR.TabIndex = 0
        Me.TabP_TPR.TabItem = Me.tab_TPR
        'tab_TPR
        Me.tab_TPR.AttachedControl = Me.TabP_TPR
        Me.tab_TPR.GlobalItem = False
        Me.tab_TPR.Name = "tab_TPR"
        Me.tab_TPR.Tag = "임상관찰"
        Me.tab_TPR.Text = "임상관찰"
        'TabP_Treatment
        Me.TabP_Treatment.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_Treatment.Location = New System.Drawing.Point(0, 24)
        Me.TabP_Treatment.Name = "TabP_Treatment"
        Me.TabP_Treatment.Size = New System.Drawing.Size(918, 759)
        Me.TabP_Treatment.TabIndex = 0
        Me.TabP_Treatment.TabItem = Me.tab_Treatment
        'tab_Treatment
        Me.tab_Treatment.AttachedControl = Me.TabP_Treatment
        Me.tab_Treatment.GlobalItem = False
        Me.tab_Treatment.Name = "tab_Treatment"
        Me.tab_Treatment.Tag = "간호및처치"
        Me.tab_Treatment.Text = "간호및처치"
        'TabP_Vital
        Me.TabP_Vital.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_Vital.Location = New System.Drawing.Point(0, 24)
        Me.TabP_Vital.Name = "TabP_Vital"
        Me.TabP_Vital.Size = New System.Drawing.Size(918, 759)
        Me.TabP_Vital.TabIndex = 0
        Me.TabP_Vital.TabItem = Me.tab_Vital
        'tab_Vital
        Me.tab_Vital.AttachedControl = Me.TabP_Vital
        Me.tab_Vital.GlobalItem = False
        Me.tab_Vital.Name = "tab_Vital"
        Me.tab_Vital.Tag = "바이탈"
        Me.tab_Vital.Text = "Vital Sign"
        'TabP_Medication
        Me.TabP_Medication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabP_Medication.Location = New System.Drawing.Point(0, 24)
        Me.TabP_Medication.Name = "TabP_Medication"
        Me.TabP_Medication.Size = New System.Drawing.Size(918, 759)
        Me.TabP_Medication.TabIndex = 0
        Me.TabP_Medication.TabItem = Me.tab_Medication
        'tab_Medication
        Me.tab_Medication.AttachedControl = Me.TabP_Medication
        Me.tab_Medication.GlobalItem = False
        Me.tab_Medication.Name = "tab_Medication"
        Me.tab_Medication.Tag = "투약기록"
        Me.tab_Medication.Text = "투약주사기록지"
        'ExpandableSplitter1
        Me.ExpandableSplitter1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter1.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.ExpandableSplitter1.ExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter1.ExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.ExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter1.ExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripDarkColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter1.GripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.GripLightColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandableSplitter1.GripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2 = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.ExpandableSplitter1.HotBackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground2
        Me.ExpandableSplitter1.HotBackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemPressedBackground
        Me.ExpandableSplitter1.HotExpandFillColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandFillColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotExpandLineColor = System.Drawing.Color.FromArgb(CType(CType(13, Byte), Integer), CType(CType(39, Byte), Integer), CType(CType(95, Byte), Integer))
        Me.ExpandableSplitter1.HotExpandLineColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.ExpandableSplitter1.HotGripDarkColor = System.Drawing.Color.FromArgb(CType(CType(55, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(97, Byte), Integer))
        Me.ExpandableSplitter1.HotGripDarkColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.ExpandableSplitter1.HotGripLightColor = System.Drawing.Color.FromArgb(CType(CType(201, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ExpandableSplitter1.HotGripLightColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExpandableSplitter1.Location = New System.Drawing.Point(341, 78)
        Me.ExpandableSplitter1.Name = "ExpandableSplitter1"
        Me.ExpandableSplitter1.Size = New System.Drawing.Size(5, 783)
        Me.ExpandableSplitter1.Style = DevComponents.DotNetBar.eSplitterStyle.Office2007
        Me.ExpandableSplitter1.TabIndex = 76
        Me.ExpandableSplitter1.TabStop = False
        'frmEMRWardRecord
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.ExpandableSplitter1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx3)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEMRWardRecord"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "병동기록지"
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.dt_IbYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_ymd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.sTab_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.sTab_main.ResumeLayout(False)
        Me.TabP_NurseRecord.ResumeLayout(False)
        CType(Me.stab_Ns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stab_Ns.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
