Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm


    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIbteyNsRecord))
        Me.LabelX14.Size = New System.Drawing.Size(52, 18)
        Me.LabelX14.SymbolSize = 100.0!
        Me.LabelX14.TabIndex = 65
        Me.LabelX14.Text = "주증상 :"
        '
        'LabelX24
        '
        Me.LabelX24.AutoSize = True
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.FontBold = True
        Me.LabelX24.ForeColor = System.Drawing.Color.Black
        Me.LabelX24.Location = New System.Drawing.Point(0, 323)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(79, 18)
        Me.LabelX24.Symbol = ChrW(&HF0DA)
        Me.LabelX24.SymbolSize = 10.0!
        Me.LabelX24.TabIndex = 65
        Me.LabelX24.Text = "알레르기"
        '
        'LabelX45
        '
        Me.LabelX45.AutoSize = True
        Me.LabelX45.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX45.FontBold = True
        Me.LabelX45.ForeColor = System.Drawing.Color.Black
        Me.LabelX45.Location = New System.Drawing.Point(84, 535)
        Me.LabelX45.Name = "LabelX45"
        Me.LabelX45.Size = New System.Drawing.Size(36, 18)
        Me.LabelX45.SymbolSize = 100.0!
        Me.LabelX45.TabIndex = 65
        Me.LabelX45.Text = "흡연:"
        '
        'LabelX44
        '
        Me.LabelX44.AutoSize = True
        Me.LabelX44.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX44.FontBold = True
        Me.LabelX44.ForeColor = System.Drawing.Color.Black
        Me.LabelX44.Location = New System.Drawing.Point(82, 508)
        Me.LabelX44.Name = "LabelX44"
        Me.LabelX44.Size = New System.Drawing.Size(36, 18)
        Me.LabelX44.SymbolSize = 100.0!
        Me.LabelX44.TabIndex = 65
        Me.LabelX44.Text = "음주:"
        '
        'LabelX13
        '
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.FontBold = True
        Me.LabelX13.ForeColor = System.Drawing.Color.Black
        Me.LabelX13.Location = New System.Drawing.Point(78, 128)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(52, 18)
        Me.LabelX13.SymbolSize = 100.0!
        Me.LabelX13.TabIndex = 65
        Me.LabelX13.Text = "발병일 :"
        '
        'LabelX28
        '
        Me.LabelX28.AutoSize = True
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.FontBold = True
        Me.LabelX28.ForeColor = System.Drawing.Color.Black
        Me.LabelX28.Location = New System.Drawing.Point(0, 401)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(79, 18)
        Me.LabelX28.Symbol = ChrW(&HF0DA)
        Me.LabelX28.SymbolSize = 10.0!
        Me.LabelX28.TabIndex = 65
        Me.LabelX28.Text = "배뇨상태"
        '
        'LabelX21
        '
        Me.LabelX21.AutoSize = True
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.FontBold = True
        Me.LabelX21.ForeColor = System.Drawing.Color.Black
        Me.LabelX21.Location = New System.Drawing.Point(0, 296)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(67, 18)
        Me.LabelX21.Symbol = ChrW(&HF0DA)
        Me.LabelX21.SymbolSize = 10.0!
        Me.LabelX21.TabIndex = 65
        Me.LabelX21.Text = "가족력"
        '
        'LabelX27
        '
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.FontBold = True
        Me.LabelX27.ForeColor = System.Drawing.Color.Black
        Me.LabelX27.Location = New System.Drawing.Point(0, 351)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(79, 18)
        Me.LabelX27.Symbol = ChrW(&HF0DA)
        Me.LabelX27.SymbolSize = 10.0!
        Me.LabelX27.TabIndex = 65
        Me.LabelX27.Text = "배설상태"
        '
        'LabelX11
        '
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.FontBold = True
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(0, 129)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(79, 18)
        Me.LabelX11.Symbol = ChrW(&HF0DA)
        Me.LabelX11.SymbolSize = 10.0!
        Me.LabelX11.TabIndex = 65
        Me.LabelX11.Text = "입원동기"
        '
        'LabelX18
        '
        Me.LabelX18.AutoSize = True
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.FontBold = True
        Me.LabelX18.ForeColor = System.Drawing.Color.Black
        Me.LabelX18.Location = New System.Drawing.Point(0, 243)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(67, 18)
        Me.LabelX18.Symbol = ChrW(&HF0DA)
        Me.LabelX18.SymbolSize = 10.0!
        Me.LabelX18.TabIndex = 65
        Me.LabelX18.Text = "과거력"
        '
        'LabelX10
        '
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.FontBold = True
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(0, 102)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(79, 18)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 65
        Me.LabelX10.Text = "입원방법"
        '
        'LabelX15
        '
        Me.LabelX15.AutoSize = True
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.FontBold = True
        Me.LabelX15.ForeColor = System.Drawing.Color.Black
        Me.LabelX15.Location = New System.Drawing.Point(0, 214)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(79, 18)
        Me.LabelX15.Symbol = ChrW(&HF0DA)
        Me.LabelX15.SymbolSize = 10.0!
        Me.LabelX15.TabIndex = 65
        Me.LabelX15.Text = "투약경로"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.FontBold = True
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(0, 53)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(79, 18)
        Me.LabelX7.Symbol = ChrW(&HF0DA)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 65
        Me.LabelX7.Text = "입원경로"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel1.Controls.Add(Me.txt_chart)
        Me.GroupPanel1.Controls.Add(Me.txt_Tel)
        Me.GroupPanel1.Controls.Add(Me.LabelX6)
        Me.GroupPanel1.Controls.Add(Me.PanelEx6)
        Me.GroupPanel1.Controls.Add(Me.txt_Juso)
        Me.GroupPanel1.Controls.Add(Me.PanelEx5)
        Me.GroupPanel1.Controls.Add(Me.txt_age)
        Me.GroupPanel1.Controls.Add(Me.LabelX3)
        Me.GroupPanel1.Controls.Add(Me.txt_Sex)
        Me.GroupPanel1.Controls.Add(Me.txt_yuhyung)
        Me.GroupPanel1.Controls.Add(Me.txt_suName)
        Me.GroupPanel1.Controls.Add(Me.LabelX2)
        Me.GroupPanel1.Controls.Add(Me.LabelX12)
        Me.GroupPanel1.Controls.Add(Me.LabelX9)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(4, 3)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(926, 106)
        '
        '
        '
        Me.GroupPanel1.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel1.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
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
        Me.GroupPanel1.Style.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel1.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 81
        Me.GroupPanel1.Text = "환자정보"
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
        Me.txt_chart.Location = New System.Drawing.Point(75, 1)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(100, 21)
        Me.txt_chart.TabIndex = 75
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
        Me.txt_Tel.Location = New System.Drawing.Point(75, 26)
        Me.txt_Tel.Name = "txt_Tel"
        Me.txt_Tel.PreventEnterBeep = True
        Me.txt_Tel.Size = New System.Drawing.Size(127, 21)
        Me.txt_Tel.TabIndex = 73
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(3, 3)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 67
        Me.LabelX6.Text = "차트번호"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.opt교육_기타)
        Me.PanelEx6.Controls.Add(Me.opt교육_전문대이상)
        Me.PanelEx6.Controls.Add(Me.opt교육_고졸)
        Me.PanelEx6.Controls.Add(Me.opt교육_중졸)
        Me.PanelEx6.Controls.Add(Me.opt교육_초졸)
        Me.PanelEx6.Controls.Add(Me.opt교육_무)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(501, 28)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(415, 23)
        '
        '
        '
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 81
        '
        'opt교육_기타
        '
        Me.opt교육_기타.AutoSize = True
        Me.opt교육_기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_기타.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_기타.Location = New System.Drawing.Point(357, 3)
        Me.opt교육_기타.Name = "opt교육_기타"
        Me.opt교육_기타.Size = New System.Drawing.Size(51, 18)
        Me.opt교육_기타.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_기타.TabIndex = 0
        Me.opt교육_기타.Text = "기타"
        '
        'opt교육_전문대이상
        '
        Me.opt교육_전문대이상.AutoSize = True
        Me.opt교육_전문대이상.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_전문대이상.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_전문대이상.Location = New System.Drawing.Point(255, 3)
        Me.opt교육_전문대이상.Name = "opt교육_전문대이상"
        Me.opt교육_전문대이상.Size = New System.Drawing.Size(88, 18)
        Me.opt교육_전문대이상.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_전문대이상.TabIndex = 0
        Me.opt교육_전문대이상.Text = "전문대이상"
        '
        'opt교육_고졸
        '
        Me.opt교육_고졸.AutoSize = True
        Me.opt교육_고졸.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_고졸.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_고졸.Location = New System.Drawing.Point(190, 3)
        Me.opt교육_고졸.Name = "opt교육_고졸"
        Me.opt교육_고졸.Size = New System.Drawing.Size(51, 18)
        Me.opt교육_고졸.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_고졸.TabIndex = 0
        Me.opt교육_고졸.Text = "고졸"
        '
        'opt교육_중졸
        '
        Me.opt교육_중졸.AutoSize = True
        Me.opt교육_중졸.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_중졸.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_중졸.Location = New System.Drawing.Point(122, 3)
        Me.opt교육_중졸.Name = "opt교육_중졸"
        Me.opt교육_중졸.Size = New System.Drawing.Size(51, 18)
        Me.opt교육_중졸.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_중졸.TabIndex = 0
        Me.opt교육_중졸.Text = "중졸"
        '
        'opt교육_초졸
        '
        Me.opt교육_초졸.AutoSize = True
        Me.opt교육_초졸.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_초졸.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_초졸.Location = New System.Drawing.Point(54, 3)
        Me.opt교육_초졸.Name = "opt교육_초졸"
        Me.opt교육_초졸.Size = New System.Drawing.Size(51, 18)
        Me.opt교육_초졸.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_초졸.TabIndex = 0
        Me.opt교육_초졸.Text = "초졸"
        '
        'opt교육_무
        '
        Me.opt교육_무.AutoSize = True
        Me.opt교육_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt교육_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt교육_무.Location = New System.Drawing.Point(3, 3)
        Me.opt교육_무.Name = "opt교육_무"
        Me.opt교육_무.Size = New System.Drawing.Size(39, 18)
        Me.opt교육_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt교육_무.TabIndex = 0
        Me.opt교육_무.Text = "무"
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
        Me.txt_Juso.Location = New System.Drawing.Point(75, 51)
        Me.txt_Juso.Name = "txt_Juso"
        Me.txt_Juso.PreventEnterBeep = True
        Me.txt_Juso.Size = New System.Drawing.Size(420, 21)
        Me.txt_Juso.TabIndex = 74
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx5.Controls.Add(Me.opt결혼_기혼)
        Me.PanelEx5.Controls.Add(Me.opt결혼_미혼)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Location = New System.Drawing.Point(501, 1)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(134, 23)
        '
        '
        '
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 81
        '
        'opt결혼_기혼
        '
        Me.opt결혼_기혼.AutoSize = True
        Me.opt결혼_기혼.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt결혼_기혼.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt결혼_기혼.Location = New System.Drawing.Point(64, 3)
        Me.opt결혼_기혼.Name = "opt결혼_기혼"
        Me.opt결혼_기혼.Size = New System.Drawing.Size(51, 18)
        Me.opt결혼_기혼.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt결혼_기혼.TabIndex = 0
        Me.opt결혼_기혼.Text = "기혼"
        '
        'opt결혼_미혼
        '
        Me.opt결혼_미혼.AutoSize = True
        Me.opt결혼_미혼.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt결혼_미혼.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt결혼_미혼.Location = New System.Drawing.Point(4, 3)
        Me.opt결혼_미혼.Name = "opt결혼_미혼"
        Me.opt결혼_미혼.Size = New System.Drawing.Size(51, 18)
        Me.opt결혼_미혼.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt결혼_미혼.TabIndex = 0
        Me.opt결혼_미혼.Text = "미혼"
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
        Me.txt_age.Location = New System.Drawing.Point(367, 1)
        Me.txt_age.Name = "txt_age"
        Me.txt_age.PreventEnterBeep = True
        Me.txt_age.Size = New System.Drawing.Size(36, 21)
        Me.txt_age.TabIndex = 69
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(427, 6)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(79, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 66
        Me.LabelX3.Text = "결혼여부"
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
        Me.txt_Sex.Location = New System.Drawing.Point(332, 1)
        Me.txt_Sex.Name = "txt_Sex"
        Me.txt_Sex.PreventEnterBeep = True
        Me.txt_Sex.Size = New System.Drawing.Size(36, 21)
        Me.txt_Sex.TabIndex = 70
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
        Me.txt_yuhyung.Location = New System.Drawing.Point(253, 1)
        Me.txt_yuhyung.Name = "txt_yuhyung"
        Me.txt_yuhyung.PreventEnterBeep = True
        Me.txt_yuhyung.Size = New System.Drawing.Size(80, 21)
        Me.txt_yuhyung.TabIndex = 71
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
        Me.txt_suName.Location = New System.Drawing.Point(174, 1)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(80, 21)
        Me.txt_suName.TabIndex = 72
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(426, 30)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(79, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 65
        Me.LabelX2.Text = "교육정보"
        '
        'LabelX12
        '
        Me.LabelX12.AutoSize = True
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.FontBold = True
        Me.LabelX12.ForeColor = System.Drawing.Color.Black
        Me.LabelX12.Location = New System.Drawing.Point(5, 54)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(54, 18)
        Me.LabelX12.Symbol = ChrW(&HF0DA)
        Me.LabelX12.SymbolSize = 10.0!
        Me.LabelX12.TabIndex = 64
        Me.LabelX12.Text = "주소"
        '
        'LabelX9
        '
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(3, 29)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(79, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 65
        Me.LabelX9.Text = "전화번호"
        '
        'PanelEx27
        '
        Me.PanelEx27.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx27.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx27.Controls.Add(Me.com_saup)
        Me.PanelEx27.Controls.Add(Me.lab_saup)
        Me.PanelEx27.Controls.Add(Me.btn_mPrint)
        Me.PanelEx27.Controls.Add(Me.btn_mExit)
        Me.PanelEx27.Controls.Add(Me.btn_mCancel)
        Me.PanelEx27.Controls.Add(Me.btn_mSearch)
        Me.PanelEx27.Controls.Add(Me.btn_mSave)
        Me.PanelEx27.Controls.Add(Me.btn_mDelete)
        Me.PanelEx27.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx27.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx27.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx27.Name = "PanelEx27"
        Me.PanelEx27.Size = New System.Drawing.Size(1264, 56)
        '
        '
        '
        Me.PanelEx27.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx27.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.PanelEx27.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.PanelEx27.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx27.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx27.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx27.Style.GradientAngle = 90
        Me.PanelEx27.TabIndex = 128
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
        Me.com_saup.Location = New System.Drawing.Point(67, 5)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 86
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
        Me.lab_saup.TabIndex = 85
        Me.lab_saup.Text = "사업자"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(1108, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 45)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 105
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1184, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(75, 45)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 106
        Me.btn_mExit.Text = "종료"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mCancel.Location = New System.Drawing.Point(1032, 5)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mCancel.Size = New System.Drawing.Size(75, 45)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 104
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mSearch
        '
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(804, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 101
        Me.btn_mSearch.Text = "조회"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSave.Location = New System.Drawing.Point(880, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSave.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 102
        Me.btn_mSave.Text = "저장"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn_mDelete.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mDelete.Location = New System.Drawing.Point(956, 5)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mDelete.Size = New System.Drawing.Size(75, 45)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 15.0!
        Me.btn_mDelete.TabIndex = 103
        Me.btn_mDelete.Text = "삭제"
        '
        'frmIbteyNsRecord
        '
        Me.ClientSize = New System.Drawing.Size(1264, 861)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx27)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 900)
        Me.Name = "frmIbteyNsRecord"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "입퇴원간호기록지"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.PanelEx24.ResumeLayout(False)
        Me.PanelEx24.PerformLayout()
        Me.PanelEx26.ResumeLayout(False)
        Me.PanelEx26.PerformLayout()
        Me.PanelEx20.ResumeLayout(False)
        Me.PanelEx20.PerformLayout()
        Me.PanelEx25.ResumeLayout(False)
        Me.PanelEx25.PerformLayout()
        Me.PanelEx23.ResumeLayout(False)
        Me.PanelEx23.PerformLayout()
        Me.PanelEx22.ResumeLayout(False)
        Me.PanelEx22.PerformLayout()
        Me.PanelEx21.ResumeLayout(False)
        Me.PanelEx21.PerformLayout()
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        CType(Me.dti발병일, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti입원일자, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        Me.PanelEx9.PerformLayout()
        Me.PanelEx19.ResumeLayout(False)
        Me.PanelEx19.PerformLayout()
        Me.PanelEx18.ResumeLayout(False)
        Me.PanelEx18.PerformLayout()
        Me.PanelEx17.ResumeLayout(False)
        Me.PanelEx17.PerformLayout()
        CType(Me.dt영양_Tube, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx16.ResumeLayout(False)
        Me.PanelEx16.PerformLayout()
        Me.PanelEx13.ResumeLayout(False)
        Me.PanelEx13.PerformLayout()
        Me.PanelEx12.ResumeLayout(False)
        Me.PanelEx12.PerformLayout()
        Me.PanelEx15.ResumeLayout(False)
        Me.PanelEx15.PerformLayout()
        Me.PanelEx14.ResumeLayout(False)
        Me.PanelEx14.PerformLayout()
        CType(Me.dt배설상태_마지막배변일, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx11.PerformLayout()
        Me.PanelEx10.ResumeLayout(False)
        Me.PanelEx10.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.PanelEx27.ResumeLayout(False)
        Me.PanelEx27.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
