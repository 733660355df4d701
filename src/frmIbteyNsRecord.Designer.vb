Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txt활동범위 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt마비_기타 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt체중 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX50 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX51 = New DevComponents.DotNetBar.LabelX()
        Me.txt키 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt체온 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt혈압 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX49 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX47 = New DevComponents.DotNetBar.LabelX()
        Me.txt호흡 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX74 = New DevComponents.DotNetBar.LabelX()
        Me.txt맥박 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX48 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX46 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX75 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx24 = New DevComponents.DotNetBar.PanelEx()
        Me.opt마비_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt마비_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX73 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX66 = New DevComponents.DotNetBar.LabelX()
        Me.chk마비_하지_우 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk마비_상지_우 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk마비_하지_좌 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk마비_상지_좌 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX72 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX69 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX71 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX68 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX70 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX67 = New DevComponents.DotNetBar.LabelX()
        Me.chk마비_하지 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk마비_상지 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX65 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx26 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX82 = New DevComponents.DotNetBar.LabelX()
        Me.txt안전 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX83 = New DevComponents.DotNetBar.LabelX()
        Me.opt안전_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt안전_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.PanelEx20 = New DevComponents.DotNetBar.PanelEx()
        Me.LabelX58 = New DevComponents.DotNetBar.LabelX()
        Me.txt욕창_크기 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt욕창_부위 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX59 = New DevComponents.DotNetBar.LabelX()
        Me.opt욕창_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX80 = New DevComponents.DotNetBar.LabelX()
        Me.opt욕창_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX79 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX81 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx25 = New DevComponents.DotNetBar.PanelEx()
        Me.txt보조_기타 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk보조_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk보조_지팡이 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk보조_의치 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk보조_보청기 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX77 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX78 = New DevComponents.DotNetBar.LabelX()
        Me.opt보조_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt보조_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX57 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx23 = New DevComponents.DotNetBar.PanelEx()
        Me.txt호흡기 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk호흡기_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk호흡기_가래 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk호흡기_기침 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk호흡기_청색증 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk호흡기_호흡장애 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX63 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX64 = New DevComponents.DotNetBar.LabelX()
        Me.opt호흡기_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt호흡기_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX76 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx22 = New DevComponents.DotNetBar.PanelEx()
        Me.txt소화기_기타 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.chk소화기_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_인공장루 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_소화장애 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_복부팽만 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_토혈 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_구토 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_오심 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk소화기_연하장애 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX60 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX61 = New DevComponents.DotNetBar.LabelX()
        Me.opt소화기_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt소화기_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX62 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx21 = New DevComponents.DotNetBar.PanelEx()
        Me.chk의식_시간 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk의식_장소 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk의식_사람 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX54 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX55 = New DevComponents.DotNetBar.LabelX()
        Me.opt의식_무의식 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt의식_혼미 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt의식_혼돈 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt의식_정상 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX56 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.opt영양_나쁨 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt영양_보통 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt영양_좋음 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX53 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX52 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txt주증상 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.opt외부필름_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt외부필름_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.dti발병일 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti입원일자 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.opt입원방법_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원방법_도보 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원방법_눕는차 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원방법_휠체어 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt병동 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx19 = New DevComponents.DotNetBar.PanelEx()
        Me.txt흡연 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt흡연_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt흡연_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX42 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX43 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx18 = New DevComponents.DotNetBar.PanelEx()
        Me.txt음주 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt음주_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt음주_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX40 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX41 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx17 = New DevComponents.DotNetBar.PanelEx()
        Me.dt영양_Tube = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.opt영양_치료식 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt영양_일반식 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX37 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX38 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx16 = New DevComponents.DotNetBar.PanelEx()
        Me.txt수면상태_보조방법 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt수면상태_불면 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt수면상태_정상 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX34 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX35 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.txt알레르기 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt알레르기_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt알레르기_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX25 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX26 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.txt가족력_관계 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt가족력_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt가족력_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX22 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX23 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx15 = New DevComponents.DotNetBar.PanelEx()
        Me.chk배뇨상태_유치도뇨 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배뇨상태_배뇨곤란 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배뇨상태_기저귀 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배뇨상태_혈뇨 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX32 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX31 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX29 = New DevComponents.DotNetBar.LabelX()
        Me.chk배뇨상태_빈뇨 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배뇨상태_정상 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt배뇨상태_Fr = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx14 = New DevComponents.DotNetBar.PanelEx()
        Me.txt배설상태_보조방법 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX85 = New DevComponents.DotNetBar.LabelX()
        Me.chk배설상태_변비 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배설상태_실변 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk배설상태_배설 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.dt배설상태_마지막배변일 = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.chk배설상태_정상 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX84 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX30 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.chk과거력_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk과거력_뇌졸증 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk과거력_결핵 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk과거력_간염 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk과거력_당뇨 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk과거력_고혈압 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt과거력_기타 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt과거력_유 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt과거력_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX19 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX20 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx10 = New DevComponents.DotNetBar.PanelEx()
        Me.txt투약경로_종류 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt투약경로_가루약 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt투약경로_알약 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX17 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX16 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx7 = New DevComponents.DotNetBar.PanelEx()
        Me.txt입원경로 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.opt입원경로_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원경로_타병원 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원경로_응급실 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원경로_집 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt입원경로_외래 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX39 = New DevComponents.DotNetBar.LabelX()
        Me.cmb진료실 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX36 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX33 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX14 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX24 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX45 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX44 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX13 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX28 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX21 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX27 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX18 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_Tel = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.opt교육_기타 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt교육_전문대이상 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt교육_고졸 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt교육_중졸 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt교육_초졸 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt교육_무 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_Juso = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.PanelEx5 = New DevComponents.DotNetBar.PanelEx()
        Me.opt결혼_기혼 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.opt결혼_미혼 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_age = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txt_Sex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_yuhyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX12 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.PanelEx27 = New DevComponents.DotNetBar.PanelEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonX()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.PanelEx24.SuspendLayout()
        Me.PanelEx26.SuspendLayout()
        Me.PanelEx20.SuspendLayout()
        Me.PanelEx25.SuspendLayout()
        Me.PanelEx23.SuspendLayout()
        Me.PanelEx22.SuspendLayout()
        Me.PanelEx21.SuspendLayout()
        Me.PanelEx4.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.PanelEx8.SuspendLayout()
        CType(Me.dti발병일, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti입원일자, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx9.SuspendLayout()
        Me.PanelEx19.SuspendLayout()
        Me.PanelEx18.SuspendLayout()
        Me.PanelEx17.SuspendLayout()
        CType(Me.dt영양_Tube, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx16.SuspendLayout()
        Me.PanelEx13.SuspendLayout()
        Me.PanelEx12.SuspendLayout()
        Me.PanelEx15.SuspendLayout()
        Me.PanelEx14.SuspendLayout()
        CType(Me.dt배설상태_마지막배변일, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx11.SuspendLayout()
        Me.PanelEx10.SuspendLayout()
        Me.PanelEx7.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.PanelEx6.SuspendLayout()
        Me.PanelEx5.SuspendLayout()
        Me.PanelEx27.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.sprList)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 56)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(330, 805)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 117
        Me.PanelEx1.Text = "PanelEx1"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprList.Location = New System.Drawing.Point(0, 28)
        Me.sprList.Name = "sprList"
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(330, 777)
        Me.sprList.TabIndex = 81
        Me.sprList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprList.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 11
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "C"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "유형"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "진료실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "공상"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "구분"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "퇴원일자"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Height = 24.0!
        Me.sprList_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "C"
        Me.sprList_Sheet1.Columns.Get(0).Locked = True
        Me.sprList_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 19.0!
        Me.sprList_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType2
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "유형"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "유형"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(4).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "성별"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(5).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprList_Sheet1.Columns.Get(6).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "입원일자"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 70.0!
        Me.sprList_Sheet1.Columns.Get(7).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(7).Label = "진료실"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "진료실"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "공상"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "공상"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "구분"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "구분"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).CellType = TextCellType1
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Label = "퇴원일자"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "퇴원일자"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 70.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.dt_sYmd)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(330, 28)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 1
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
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        '
        '
        '
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(195, 3)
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
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemSeparator
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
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
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 0
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.GroupPanel3)
        Me.PanelEx2.Controls.Add(Me.GroupPanel2)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(330, 56)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(934, 805)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 121
        '
        'GroupPanel3
        '
        '
        '
        '
        Me.GroupPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel3.Controls.Add(Me.txt활동범위)
        Me.GroupPanel3.Controls.Add(Me.txt마비_기타)
        Me.GroupPanel3.Controls.Add(Me.txt체중)
        Me.GroupPanel3.Controls.Add(Me.LabelX50)
        Me.GroupPanel3.Controls.Add(Me.LabelX51)
        Me.GroupPanel3.Controls.Add(Me.txt키)
        Me.GroupPanel3.Controls.Add(Me.txt체온)
        Me.GroupPanel3.Controls.Add(Me.txt혈압)
        Me.GroupPanel3.Controls.Add(Me.LabelX49)
        Me.GroupPanel3.Controls.Add(Me.LabelX47)
        Me.GroupPanel3.Controls.Add(Me.txt호흡)
        Me.GroupPanel3.Controls.Add(Me.LabelX74)
        Me.GroupPanel3.Controls.Add(Me.txt맥박)
        Me.GroupPanel3.Controls.Add(Me.LabelX48)
        Me.GroupPanel3.Controls.Add(Me.LabelX46)
        Me.GroupPanel3.Controls.Add(Me.LabelX75)
        Me.GroupPanel3.Controls.Add(Me.PanelEx24)
        Me.GroupPanel3.Controls.Add(Me.LabelX65)
        Me.GroupPanel3.Controls.Add(Me.PanelEx26)
        Me.GroupPanel3.Controls.Add(Me.PanelEx20)
        Me.GroupPanel3.Controls.Add(Me.LabelX81)
        Me.GroupPanel3.Controls.Add(Me.PanelEx25)
        Me.GroupPanel3.Controls.Add(Me.LabelX57)
        Me.GroupPanel3.Controls.Add(Me.PanelEx23)
        Me.GroupPanel3.Controls.Add(Me.LabelX76)
        Me.GroupPanel3.Controls.Add(Me.PanelEx22)
        Me.GroupPanel3.Controls.Add(Me.LabelX62)
        Me.GroupPanel3.Controls.Add(Me.PanelEx21)
        Me.GroupPanel3.Controls.Add(Me.LabelX56)
        Me.GroupPanel3.Controls.Add(Me.PanelEx4)
        Me.GroupPanel3.Controls.Add(Me.LabelX53)
        Me.GroupPanel3.Controls.Add(Me.LabelX52)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(485, 113)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(448, 687)
        '
        '
        '
        Me.GroupPanel3.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel3.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderBottomWidth = 1
        Me.GroupPanel3.Style.BorderColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.GroupPanel3.Style.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderLeftWidth = 1
        Me.GroupPanel3.Style.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderRightWidth = 1
        Me.GroupPanel3.Style.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.GroupPanel3.Style.BorderTopWidth = 1
        Me.GroupPanel3.Style.CornerDiameter = 4
        Me.GroupPanel3.Style.CornerType = DevComponents.DotNetBar.eCornerType.Rounded
        Me.GroupPanel3.Style.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel3.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        '
        '
        '
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 83
        Me.GroupPanel3.Text = "신체검진"
        '
        'txt활동범위
        '
        '
        '
        '
        Me.txt활동범위.Border.Class = "TextBoxBorder"
        Me.txt활동범위.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt활동범위.Location = New System.Drawing.Point(95, 325)
        Me.txt활동범위.Multiline = True
        Me.txt활동범위.Name = "txt활동범위"
        Me.txt활동범위.PreventEnterBeep = True
        Me.txt활동범위.Size = New System.Drawing.Size(354, 63)
        Me.txt활동범위.TabIndex = 622
        '
        'txt마비_기타
        '
        '
        '
        '
        Me.txt마비_기타.Border.Class = "TextBoxBorder"
        Me.txt마비_기타.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt마비_기타.Location = New System.Drawing.Point(137, 298)
        Me.txt마비_기타.Name = "txt마비_기타"
        Me.txt마비_기타.PreventEnterBeep = True
        Me.txt마비_기타.Size = New System.Drawing.Size(312, 21)
        Me.txt마비_기타.TabIndex = 621
        '
        'txt체중
        '
        '
        '
        '
        Me.txt체중.Border.Class = "TextBoxBorder"
        Me.txt체중.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt체중.Location = New System.Drawing.Point(362, 33)
        Me.txt체중.Name = "txt체중"
        Me.txt체중.PreventEnterBeep = True
        Me.txt체중.Size = New System.Drawing.Size(44, 21)
        Me.txt체중.TabIndex = 578
        '
        'LabelX50
        '
        Me.LabelX50.AutoSize = True
        '
        '
        '
        Me.LabelX50.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX50.FontBold = True
        Me.LabelX50.ForeColor = System.Drawing.Color.Black
        Me.LabelX50.Location = New System.Drawing.Point(176, 36)
        Me.LabelX50.Name = "LabelX50"
        Me.LabelX50.Size = New System.Drawing.Size(42, 18)
        Me.LabelX50.Symbol = ChrW(&HF0DA)
        Me.LabelX50.SymbolSize = 10.0!
        Me.LabelX50.TabIndex = 65
        Me.LabelX50.Text = "키"
        '
        'LabelX51
        '
        Me.LabelX51.AutoSize = True
        '
        '
        '
        Me.LabelX51.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX51.FontBold = True
        Me.LabelX51.ForeColor = System.Drawing.Color.Black
        Me.LabelX51.Location = New System.Drawing.Point(305, 36)
        Me.LabelX51.Name = "LabelX51"
        Me.LabelX51.Size = New System.Drawing.Size(54, 18)
        Me.LabelX51.Symbol = ChrW(&HF0DA)
        Me.LabelX51.SymbolSize = 10.0!
        Me.LabelX51.TabIndex = 65
        Me.LabelX51.Text = "체중"
        '
        'txt키
        '
        '
        '
        '
        Me.txt키.Border.Class = "TextBoxBorder"
        Me.txt키.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt키.Location = New System.Drawing.Point(233, 33)
        Me.txt키.Name = "txt키"
        Me.txt키.PreventEnterBeep = True
        Me.txt키.Size = New System.Drawing.Size(44, 21)
        Me.txt키.TabIndex = 577
        '
        'txt체온
        '
        '
        '
        '
        Me.txt체온.Border.Class = "TextBoxBorder"
        Me.txt체온.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt체온.Location = New System.Drawing.Point(57, 35)
        Me.txt체온.Name = "txt체온"
        Me.txt체온.PreventEnterBeep = True
        Me.txt체온.Size = New System.Drawing.Size(44, 21)
        Me.txt체온.TabIndex = 576
        '
        'txt혈압
        '
        '
        '
        '
        Me.txt혈압.Border.Class = "TextBoxBorder"
        Me.txt혈압.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt혈압.Location = New System.Drawing.Point(57, 9)
        Me.txt혈압.Name = "txt혈압"
        Me.txt혈압.PreventEnterBeep = True
        Me.txt혈압.Size = New System.Drawing.Size(98, 21)
        Me.txt혈압.TabIndex = 573
        '
        'LabelX49
        '
        Me.LabelX49.AutoSize = True
        '
        '
        '
        Me.LabelX49.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX49.FontBold = True
        Me.LabelX49.ForeColor = System.Drawing.Color.Black
        Me.LabelX49.Location = New System.Drawing.Point(0, 38)
        Me.LabelX49.Name = "LabelX49"
        Me.LabelX49.Size = New System.Drawing.Size(54, 18)
        Me.LabelX49.Symbol = ChrW(&HF0DA)
        Me.LabelX49.SymbolSize = 10.0!
        Me.LabelX49.TabIndex = 65
        Me.LabelX49.Text = "체온"
        '
        'LabelX47
        '
        Me.LabelX47.AutoSize = True
        '
        '
        '
        Me.LabelX47.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX47.FontBold = True
        Me.LabelX47.ForeColor = System.Drawing.Color.Black
        Me.LabelX47.Location = New System.Drawing.Point(176, 12)
        Me.LabelX47.Name = "LabelX47"
        Me.LabelX47.Size = New System.Drawing.Size(54, 18)
        Me.LabelX47.Symbol = ChrW(&HF0DA)
        Me.LabelX47.SymbolSize = 10.0!
        Me.LabelX47.TabIndex = 65
        Me.LabelX47.Text = "맥박"
        '
        'txt호흡
        '
        '
        '
        '
        Me.txt호흡.Border.Class = "TextBoxBorder"
        Me.txt호흡.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt호흡.Location = New System.Drawing.Point(362, 9)
        Me.txt호흡.Name = "txt호흡"
        Me.txt호흡.PreventEnterBeep = True
        Me.txt호흡.Size = New System.Drawing.Size(44, 21)
        Me.txt호흡.TabIndex = 575
        '
        'LabelX74
        '
        Me.LabelX74.AutoSize = True
        '
        '
        '
        Me.LabelX74.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX74.FontBold = True
        Me.LabelX74.ForeColor = System.Drawing.Color.Black
        Me.LabelX74.Location = New System.Drawing.Point(95, 301)
        Me.LabelX74.Name = "LabelX74"
        Me.LabelX74.Size = New System.Drawing.Size(36, 18)
        Me.LabelX74.SymbolSize = 10.0!
        Me.LabelX74.TabIndex = 65
        Me.LabelX74.Text = "기타:"
        '
        'txt맥박
        '
        '
        '
        '
        Me.txt맥박.Border.Class = "TextBoxBorder"
        Me.txt맥박.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt맥박.Location = New System.Drawing.Point(233, 9)
        Me.txt맥박.Name = "txt맥박"
        Me.txt맥박.PreventEnterBeep = True
        Me.txt맥박.Size = New System.Drawing.Size(44, 21)
        Me.txt맥박.TabIndex = 574
        '
        'LabelX48
        '
        Me.LabelX48.AutoSize = True
        '
        '
        '
        Me.LabelX48.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX48.FontBold = True
        Me.LabelX48.ForeColor = System.Drawing.Color.Black
        Me.LabelX48.Location = New System.Drawing.Point(305, 12)
        Me.LabelX48.Name = "LabelX48"
        Me.LabelX48.Size = New System.Drawing.Size(54, 18)
        Me.LabelX48.Symbol = ChrW(&HF0DA)
        Me.LabelX48.SymbolSize = 10.0!
        Me.LabelX48.TabIndex = 65
        Me.LabelX48.Text = "호흡"
        '
        'LabelX46
        '
        Me.LabelX46.AutoSize = True
        '
        '
        '
        Me.LabelX46.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX46.FontBold = True
        Me.LabelX46.ForeColor = System.Drawing.Color.Black
        Me.LabelX46.Location = New System.Drawing.Point(0, 12)
        Me.LabelX46.Name = "LabelX46"
        Me.LabelX46.Size = New System.Drawing.Size(54, 18)
        Me.LabelX46.Symbol = ChrW(&HF0DA)
        Me.LabelX46.SymbolSize = 10.0!
        Me.LabelX46.TabIndex = 65
        Me.LabelX46.Text = "혈압"
        '
        'LabelX75
        '
        Me.LabelX75.AutoSize = True
        '
        '
        '
        Me.LabelX75.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX75.FontBold = True
        Me.LabelX75.ForeColor = System.Drawing.Color.Black
        Me.LabelX75.Location = New System.Drawing.Point(0, 328)
        Me.LabelX75.Name = "LabelX75"
        Me.LabelX75.Size = New System.Drawing.Size(79, 18)
        Me.LabelX75.Symbol = ChrW(&HF0DA)
        Me.LabelX75.SymbolSize = 10.0!
        Me.LabelX75.TabIndex = 65
        Me.LabelX75.Text = "활동범위"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
