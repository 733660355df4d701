Partial Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Me.txt_age = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Sex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_yuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Tel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Juso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.spr_IbwonList = New FarPoint.Win.Spread.FpSpread()
        Me.spr_IbwonList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.AdmissionDateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.RecordDateInput = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX99 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.txt_bscode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.SuperTabControl1 = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.chk_InCheck9 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_InCheck8 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_InCheck7 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_Nurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Height = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_BohojaSign = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Weight = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Pulse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Temperature = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_BP = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Kita = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Likes = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Outtake = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Intake = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Sleep = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Riches = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Married = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Hobby = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Religion = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Background = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Occupation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Bohoja = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Gyungro = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.chk_InCheck0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.com_Bohoja = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.spr_Inthing = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Inthing_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.com_Gyungro = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.com_Recognize = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Auditory = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Delusion = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Purpose = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Friendship = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Line1 = New DevComponents.DotNetBar.Controls.Line()
        Me.txt_Future = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txt_Friendship = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_SkRecognize = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Protector = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Prognosis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Actuality = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Recognize = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Emotion = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Auditory = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Posture = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_Prognosis = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_SkRecognize = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Actuality = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Protector = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Emotion = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_Posture = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.txt_Delusion = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Conduct = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX93 = New DevComponents.DotNetBar.LabelX()
        Me.com_Conduct = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX89 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX92 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX72 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX87 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX86 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX69 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX85 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX66 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Purpose = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Sanitation = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX84 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX91 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX63 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX88 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX90 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX71 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX83 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX82 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX68 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX81 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX65 = New DevComponents.DotNetBar.LabelX()
        Me.com_Sanitation = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX80 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX62 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX70 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX98 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX97 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX96 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX95 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX94 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX79 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX78 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX67 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX77 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX64 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX76 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX58 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX75 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX61 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX74 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX59 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX73 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX60 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.rb_DiathesisYU = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_DiathesisMU = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.HSkYesCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.HSkNoCheck = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_EGigan = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv()
        Me.txt_SGigan = New DevComponents.DotNetBar.Controls.MaskedTextBoxAdv()
        Me.txt_FamilyRelation = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txt_ForeCharacter = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txt_Cause = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.txt_FamilyHis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Diathesis = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_YoCount = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Skmyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Yoyang = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_InCount = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_InHospital = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_OutTreat = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX53 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX49 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX47 = New DevComponents.DotNetBar.LabelX()
        Me.com_FamilyHis = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX52 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX48 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX46 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX44 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX51 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX50 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX57 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX56 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX55 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX54 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_IbwonList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_IbwonList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.AdmissionDateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordDateInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControl1.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.spr_Inthing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Inthing_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_age
        '
        '
        '
        '
        Me.txt_age.Border.Class = "TextBoxBorder"
        Me.txt_age.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_age.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_age.Enabled = False
        Me.txt_age.Location = New System.Drawing.Point(198, 52)
        Me.txt_age.Name = "txt_age"
        Me.txt_age.PreventEnterBeep = True
        Me.txt_age.Size = New System.Drawing.Size(36, 21)
        Me.txt_age.TabIndex = 63
        '
        'txt_Sex
        '
        '
        '
        '
        Me.txt_Sex.Border.Class = "TextBoxBorder"
        Me.txt_Sex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Sex.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Sex.Enabled = False
        Me.txt_Sex.Location = New System.Drawing.Point(163, 52)
        Me.txt_Sex.Name = "txt_Sex"
        Me.txt_Sex.PreventEnterBeep = True
        Me.txt_Sex.Size = New System.Drawing.Size(36, 21)
        Me.txt_Sex.TabIndex = 63
        '
        'txt_yuhyung
        '
        '
        '
        '
        Me.txt_yuhyung.Border.Class = "TextBoxBorder"
        Me.txt_yuhyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_yuhyung.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_yuhyung.Enabled = False
        Me.txt_yuhyung.Location = New System.Drawing.Point(183, 30)
        Me.txt_yuhyung.Name = "txt_yuhyung"
        Me.txt_yuhyung.PreventEnterBeep = True
        Me.txt_yuhyung.Size = New System.Drawing.Size(80, 21)
        Me.txt_yuhyung.TabIndex = 63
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
        Me.txt_suName.Location = New System.Drawing.Point(84, 52)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(80, 21)
        Me.txt_suName.TabIndex = 63
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        '
        '
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.FontBold = True
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(6, 144)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(54, 18)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 60
        Me.LabelX12.Text = "주소"
        '
        'txt_Tel
        '
        '
        '
        '
        Me.txt_Tel.Border.Class = "TextBoxBorder"
        Me.txt_Tel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Tel.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Tel.Enabled = False
        Me.txt_Tel.Location = New System.Drawing.Point(84, 120)
        Me.txt_Tel.Name = "txt_Tel"
        Me.txt_Tel.PreventEnterBeep = True
        Me.txt_Tel.Size = New System.Drawing.Size(100, 21)
        Me.txt_Tel.TabIndex = 63
        '
        'txt_Juso
        '
        '
        '
        '
        Me.txt_Juso.Border.Class = "TextBoxBorder"
        Me.txt_Juso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Juso.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Juso.Enabled = False
        Me.txt_Juso.Location = New System.Drawing.Point(84, 142)
        Me.txt_Juso.Name = "txt_Juso"
        Me.txt_Juso.PreventEnterBeep = True
        Me.txt_Juso.Size = New System.Drawing.Size(258, 21)
        Me.txt_Juso.TabIndex = 63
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
        Me.LabelX9.Location = New System.Drawing.Point(5, 122)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(79, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 60
        Me.LabelX9.Text = "전화번호"
        '
        'txt_chart
        '
        '
        '
        '
        Me.txt_chart.Border.Class = "TextBoxBorder"
        Me.txt_chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_chart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_chart.Enabled = False
        Me.txt_chart.Location = New System.Drawing.Point(84, 30)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(100, 21)
        Me.txt_chart.TabIndex = 63
        '
        'com_jinchal
        '
        Me.com_jinchal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_jinchal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_jinchal.DisplayMember = "doctor_myung"
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownColumns = "doctor_code, doctor_myung"
        Me.com_jinchal.DropDownColumnsHeaders = "코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "의사명"
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.DropDownWidth = 150
        Me.com_jinchal.Enabled = False
        Me.com_jinchal.FormattingEnabled = True
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(84, 74)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(100, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 61
        Me.com_jinchal.ValueMember = "doctor_code"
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
        Me.LabelX4.Location = New System.Drawing.Point(5, 76)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 60
        Me.LabelX4.Text = "진료실"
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
        Me.LabelX1.Location = New System.Drawing.Point(5, 99)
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
        Me.LabelX6.Location = New System.Drawing.Point(5, 32)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "차트번호"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.spr_IbwonList)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 37)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(379, 893)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 126
        Me.PanelEx1.Text = "PanelEx1"
        '
        'spr_IbwonList
        '
        Me.spr_IbwonList.AccessibleDescription = "spr_IbwonList, Sheet1, Row 0, Column 0, "
        Me.spr_IbwonList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_IbwonList.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_IbwonList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_IbwonList.HorizontalScrollBar.Name = ""
        Me.spr_IbwonList.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_IbwonList.HorizontalScrollBar.TabIndex = 12
        Me.spr_IbwonList.Location = New System.Drawing.Point(0, 176)
        Me.spr_IbwonList.Name = "spr_IbwonList"
        Me.spr_IbwonList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_IbwonList_Sheet1})
        Me.spr_IbwonList.Size = New System.Drawing.Size(379, 717)
        Me.spr_IbwonList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_IbwonList.TabIndex = 4
        Me.spr_IbwonList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_IbwonList.VerticalScrollBar.Name = ""
        Me.spr_IbwonList.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_IbwonList.VerticalScrollBar.TabIndex = 13
        '
        'spr_IbwonList_Sheet1
        '
        Me.spr_IbwonList_Sheet1.Reset()
        Me.spr_IbwonList_Sheet1.SheetName = "Sheet1"
        Me.spr_IbwonList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_IbwonList_Sheet1.ColumnCount = 20
        Me.spr_IbwonList_Sheet1.RowCount = 50
        Me.spr_IbwonList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_IbwonList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_IbwonList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "유형"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자명"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "병실"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "입원일자"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "퇴원일자"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사업"
        Me.spr_IbwonList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "user"
        Me.spr_IbwonList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_IbwonList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.spr_IbwonList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(0).Label = " "
        Me.spr_IbwonList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(0).Width = 19.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_IbwonList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(1).Width = 66.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(2).Label = "유형"
        Me.spr_IbwonList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(2).Width = 36.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.spr_IbwonList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(3).Width = 55.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(4).Label = "성"
        Me.spr_IbwonList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(4).Width = 19.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(5).Label = "나이"
        Me.spr_IbwonList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(5).Width = 31.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(6).Label = "병실"
        Me.spr_IbwonList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(6).Width = 77.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(7).Label = "진료실"
        Me.spr_IbwonList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(7).Width = 70.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(8).Label = "입원일자"
        Me.spr_IbwonList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(8).Width = 90.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(9).Label = "퇴원일자"
        Me.spr_IbwonList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(9).Width = 86.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(10).Label = "사업"
        Me.spr_IbwonList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(10).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(10).Width = 31.0!
        Me.spr_IbwonList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(11).Label = "user"
        Me.spr_IbwonList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_IbwonList_Sheet1.Columns.Get(11).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(12).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(13).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(14).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(15).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(16).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(17).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(18).Visible = False
        Me.spr_IbwonList_Sheet1.Columns.Get(19).Visible = False
        Me.spr_IbwonList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_IbwonList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_IbwonList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_IbwonList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_IbwonList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_IbwonList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_IbwonList_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_IbwonList_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_IbwonList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_IbwonList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.com_bydong)
        Me.PanelEx3.Controls.Add(Me.AdmissionDateInput)
        Me.PanelEx3.Controls.Add(Me.RecordDateInput)
        Me.PanelEx3.Controls.Add(Me.LabelX99)
        Me.PanelEx3.Controls.Add(Me.LabelX12)
        Me.PanelEx3.Controls.Add(Me.LabelX8)
        Me.PanelEx3.Controls.Add(Me.txt_Juso)
        Me.PanelEx3.Controls.Add(Me.txt_age)
        Me.PanelEx3.Controls.Add(Me.txt_bscode)
        Me.PanelEx3.Controls.Add(Me.txt_Tel)
        Me.PanelEx3.Controls.Add(Me.txt_chart)
        Me.PanelEx3.Controls.Add(Me.LabelX9)
        Me.PanelEx3.Controls.Add(Me.txt_Sex)
        Me.PanelEx3.Controls.Add(Me.txt_suName)
        Me.PanelEx3.Controls.Add(Me.txt_yuhyung)
        Me.PanelEx3.Controls.Add(Me.LabelX4)
        Me.PanelEx3.Controls.Add(Me.com_jinchal)
        Me.PanelEx3.Controls.Add(Me.LabelX1)
        Me.PanelEx3.Controls.Add(Me.LabelX2)
        Me.PanelEx3.Controls.Add(Me.LabelX6)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(379, 176)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 0
        '
        'com_bydong
        '
        Me.com_bydong.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong.DisplayMember = "bsb_stationname"
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.DropDownColumns = "bsb_station, bsb_stationname"
        Me.com_bydong.DropDownColumnsHeaders = "코드" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "명칭"
        Me.com_bydong.DropDownHeight = 150
        Me.com_bydong.DropDownWidth = 150
        Me.com_bydong.Enabled = False
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.com_bydong.Location = New System.Drawing.Point(190, 119)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(100, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 64
        Me.com_bydong.ValueMember = "bsb_station"
        Me.com_bydong.Visible = False
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "ComboItem1"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "ComboItem2"
        '
        'AdmissionDateInput
        '
        '
        '
        '
        Me.AdmissionDateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.AdmissionDateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdmissionDateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.AdmissionDateInput.ButtonDropDown.Visible = True
        Me.AdmissionDateInput.Enabled = False
        Me.AdmissionDateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.AdmissionDateInput.IsPopupCalendarOpen = False
        Me.AdmissionDateInput.Location = New System.Drawing.Point(263, 73)
        '
        '
        '
        Me.AdmissionDateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdmissionDateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.AdmissionDateInput.MonthCalendar.ClearButtonVisible = True
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.AdmissionDateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdmissionDateInput.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.AdmissionDateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.AdmissionDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.AdmissionDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.AdmissionDateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.AdmissionDateInput.MonthCalendar.TodayButtonVisible = True
        Me.AdmissionDateInput.Name = "AdmissionDateInput"
        Me.AdmissionDateInput.Size = New System.Drawing.Size(110, 21)
        Me.AdmissionDateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.AdmissionDateInput.TabIndex = 62
        '
        'RecordDateInput
        '
        '
        '
        '
        Me.RecordDateInput.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.RecordDateInput.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RecordDateInput.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.RecordDateInput.ButtonDropDown.Visible = True
        Me.RecordDateInput.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.RecordDateInput.IsPopupCalendarOpen = False
        Me.RecordDateInput.Location = New System.Drawing.Point(84, 8)
        '
        '
        '
        Me.RecordDateInput.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RecordDateInput.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.RecordDateInput.MonthCalendar.ClearButtonVisible = True
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.RecordDateInput.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RecordDateInput.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.RecordDateInput.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RecordDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.RecordDateInput.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RecordDateInput.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RecordDateInput.MonthCalendar.TodayButtonVisible = True
        Me.RecordDateInput.Name = "RecordDateInput"
        Me.RecordDateInput.Size = New System.Drawing.Size(116, 21)
        Me.RecordDateInput.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RecordDateInput.TabIndex = 62
        '
        'LabelX99
        '
        Me.LabelX99.AutoSize = True
        '
        '
        '
        Me.LabelX99.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX99.FontBold = True
        Me.LabelX99.ForeColor = System.Drawing.Color.Black
        Me.LabelX99.Location = New System.Drawing.Point(184, 76)
        Me.LabelX99.Name = "LabelX99"
        Me.LabelX99.Size = New System.Drawing.Size(79, 18)
        Me.LabelX99.Symbol = ChrW(&HF0DA)
        Me.LabelX99.SymbolSize = 10.0!
        Me.LabelX99.TabIndex = 60
        Me.LabelX99.Text = "입원일자"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        '
        '
        '
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(5, 11)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 60
        Me.LabelX8.Text = "입력일자"
        '
        'txt_bscode
        '
        '
        '
        '
        Me.txt_bscode.Border.Class = "TextBoxBorder"
        Me.txt_bscode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_bscode.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_bscode.Enabled = False
        Me.txt_bscode.Location = New System.Drawing.Point(84, 98)
        Me.txt_bscode.Name = "txt_bscode"
        Me.txt_bscode.PreventEnterBeep = True
        Me.txt_bscode.Size = New System.Drawing.Size(100, 21)
        Me.txt_bscode.TabIndex = 63
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(5, 54)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(79, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 60
        Me.LabelX2.Text = "수진자명"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.OfficeMobile2014
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        '
        'SuperTabControl1
        '
        '
        '
        '
        '
        '
        '
        Me.SuperTabControl1.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.SuperTabControl1.ControlBox.MenuBox.Name = ""
        Me.SuperTabControl1.ControlBox.Name = ""
        Me.SuperTabControl1.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabControl1.ControlBox.MenuBox, Me.SuperTabControl1.ControlBox.CloseBox})
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel1)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel3)
        Me.SuperTabControl1.Controls.Add(Me.SuperTabControlPanel2)
        Me.SuperTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControl1.Location = New System.Drawing.Point(379, 37)
        Me.SuperTabControl1.Name = "SuperTabControl1"
        Me.SuperTabControl1.ReorderTabsEnabled = True
        Me.SuperTabControl1.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.SuperTabControl1.SelectedTabIndex = 0
        Me.SuperTabControl1.Size = New System.Drawing.Size(901, 893)
        Me.SuperTabControl1.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.SuperTabControl1.TabIndex = 133
        Me.SuperTabControl1.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2, Me.SuperTabItem3})
        Me.SuperTabControl1.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.PanelEx2)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(901, 865)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.SuperTabItem1
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.chk_InCheck9)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck8)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck7)
        Me.PanelEx2.Controls.Add(Me.txt_Nurse)
        Me.PanelEx2.Controls.Add(Me.txt_Height)
        Me.PanelEx2.Controls.Add(Me.txt_BohojaSign)
        Me.PanelEx2.Controls.Add(Me.txt_Weight)
        Me.PanelEx2.Controls.Add(Me.txt_Pulse)
        Me.PanelEx2.Controls.Add(Me.txt_Temperature)
        Me.PanelEx2.Controls.Add(Me.txt_BP)
        Me.PanelEx2.Controls.Add(Me.txt_Kita)
        Me.PanelEx2.Controls.Add(Me.txt_Likes)
        Me.PanelEx2.Controls.Add(Me.txt_Outtake)
        Me.PanelEx2.Controls.Add(Me.txt_Intake)
        Me.PanelEx2.Controls.Add(Me.txt_Sleep)
        Me.PanelEx2.Controls.Add(Me.LabelX36)
        Me.PanelEx2.Controls.Add(Me.txt_Riches)
        Me.PanelEx2.Controls.Add(Me.LabelX34)
        Me.PanelEx2.Controls.Add(Me.LabelX35)
        Me.PanelEx2.Controls.Add(Me.txt_Married)
        Me.PanelEx2.Controls.Add(Me.LabelX33)
        Me.PanelEx2.Controls.Add(Me.txt_Hobby)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
    End Sub


End Class
