Partial Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다. 
    '수정하려면 Windows Form 디자이너를 사용하십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.PanelEx2.Controls.Add(Me.LabelX32)
        Me.PanelEx2.Controls.Add(Me.txt_Religion)
        Me.PanelEx2.Controls.Add(Me.LabelX31)
        Me.PanelEx2.Controls.Add(Me.txt_Background)
        Me.PanelEx2.Controls.Add(Me.LabelX30)
        Me.PanelEx2.Controls.Add(Me.txt_Occupation)
        Me.PanelEx2.Controls.Add(Me.LabelX29)
        Me.PanelEx2.Controls.Add(Me.txt_Bohoja)
        Me.PanelEx2.Controls.Add(Me.LabelX28)
        Me.PanelEx2.Controls.Add(Me.txt_Gyungro)
        Me.PanelEx2.Controls.Add(Me.LabelX27)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck6)
        Me.PanelEx2.Controls.Add(Me.LabelX26)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck5)
        Me.PanelEx2.Controls.Add(Me.LabelX25)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck4)
        Me.PanelEx2.Controls.Add(Me.LabelX24)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck3)
        Me.PanelEx2.Controls.Add(Me.LabelX23)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck2)
        Me.PanelEx2.Controls.Add(Me.LabelX22)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck1)
        Me.PanelEx2.Controls.Add(Me.LabelX21)
        Me.PanelEx2.Controls.Add(Me.chk_InCheck0)
        Me.PanelEx2.Controls.Add(Me.LabelX20)
        Me.PanelEx2.Controls.Add(Me.com_Bohoja)
        Me.PanelEx2.Controls.Add(Me.LabelX19)
        Me.PanelEx2.Controls.Add(Me.spr_Inthing)
        Me.PanelEx2.Controls.Add(Me.LabelX18)
        Me.PanelEx2.Controls.Add(Me.com_Gyungro)
        Me.PanelEx2.Controls.Add(Me.LabelX17)
        Me.PanelEx2.Controls.Add(Me.LabelX16)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX15)
        Me.PanelEx2.Controls.Add(Me.LabelX14)
        Me.PanelEx2.Controls.Add(Me.LabelX13)
        Me.PanelEx2.Controls.Add(Me.LabelX11)
        Me.PanelEx2.Controls.Add(Me.LabelX10)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(901, 865)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        'chk_InCheck9
        Me.chk_InCheck9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck9.Location = New System.Drawing.Point(659, 163)
        Me.chk_InCheck9.Name = "chk_InCheck9"
        Me.chk_InCheck9.Size = New System.Drawing.Size(142, 23)
        Me.chk_InCheck9.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck9.TabIndex = 63
        Me.chk_InCheck9.Text = "기타병실 규칙 안내"
        'chk_InCheck8
        Me.chk_InCheck8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck8.Location = New System.Drawing.Point(659, 134)
        Me.chk_InCheck8.Name = "chk_InCheck8"
        Me.chk_InCheck8.Size = New System.Drawing.Size(118, 23)
        Me.chk_InCheck8.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck8.TabIndex = 63
        Me.chk_InCheck8.Text = "치료시간 안내"
        'chk_InCheck7
        Me.chk_InCheck7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck7.Location = New System.Drawing.Point(659, 107)
        Me.chk_InCheck7.Name = "chk_InCheck7"
        Me.chk_InCheck7.Size = New System.Drawing.Size(118, 23)
        Me.chk_InCheck7.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck7.TabIndex = 63
        Me.chk_InCheck7.Text = "권익체계 설명"
        'txt_Nurse
        Me.txt_Nurse.Border.Class = "TextBoxBorder"
        Me.txt_Nurse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Nurse.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Nurse.Location = New System.Drawing.Point(522, 426)
        Me.txt_Nurse.Name = "txt_Nurse"
        Me.txt_Nurse.PreventEnterBeep = True
        Me.txt_Nurse.Size = New System.Drawing.Size(193, 21)
        Me.txt_Nurse.TabIndex = 63
        'txt_Height
        Me.txt_Height.Border.Class = "TextBoxBorder"
        Me.txt_Height.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Height.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Height.Location = New System.Drawing.Point(185, 638)
        Me.txt_Height.Name = "txt_Height"
        Me.txt_Height.PreventEnterBeep = True
        Me.txt_Height.Size = New System.Drawing.Size(89, 21)
        Me.txt_Height.TabIndex = 63
        'txt_BohojaSign
        Me.txt_BohojaSign.Border.Class = "TextBoxBorder"
        Me.txt_BohojaSign.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_BohojaSign.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_BohojaSign.Location = New System.Drawing.Point(522, 404)
        Me.txt_BohojaSign.Name = "txt_BohojaSign"
        Me.txt_BohojaSign.PreventEnterBeep = True
        Me.txt_BohojaSign.Size = New System.Drawing.Size(193, 21)
        Me.txt_BohojaSign.TabIndex = 63
        'txt_Weight
        Me.txt_Weight.Border.Class = "TextBoxBorder"
        Me.txt_Weight.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Weight.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Weight.Location = New System.Drawing.Point(185, 616)
        Me.txt_Weight.Name = "txt_Weight"
        Me.txt_Weight.PreventEnterBeep = True
        Me.txt_Weight.Size = New System.Drawing.Size(89, 21)
        Me.txt_Weight.TabIndex = 63
        'txt_Pulse
        Me.txt_Pulse.Border.Class = "TextBoxBorder"
        Me.txt_Pulse.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Pulse.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Pulse.Location = New System.Drawing.Point(185, 594)
        Me.txt_Pulse.Name = "txt_Pulse"
        Me.txt_Pulse.PreventEnterBeep = True
        Me.txt_Pulse.Size = New System.Drawing.Size(89, 21)
        Me.txt_Pulse.TabIndex = 63
        'txt_Temperature
        Me.txt_Temperature.Border.Class = "TextBoxBorder"
        Me.txt_Temperature.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Temperature.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Temperature.Location = New System.Drawing.Point(185, 572)
        Me.txt_Temperature.Name = "txt_Temperature"
        Me.txt_Temperature.PreventEnterBeep = True
        Me.txt_Temperature.Size = New System.Drawing.Size(89, 21)
        Me.txt_Temperature.TabIndex = 63
        'txt_BP
        Me.txt_BP.Border.Class = "TextBoxBorder"
        Me.txt_BP.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_BP.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_BP.Location = New System.Drawing.Point(185, 550)
        Me.txt_BP.Name = "txt_BP"
        Me.txt_BP.PreventEnterBeep = True
        Me.txt_BP.Size = New System.Drawing.Size(89, 21)
        Me.txt_BP.TabIndex = 63
        'txt_Kita
        Me.txt_Kita.Border.Class = "TextBoxBorder"
        Me.txt_Kita.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Kita.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Kita.Location = New System.Drawing.Point(185, 477)
        Me.txt_Kita.Name = "txt_Kita"
        Me.txt_Kita.PreventEnterBeep = True
        Me.txt_Kita.Size = New System.Drawing.Size(188, 21)
        Me.txt_Kita.TabIndex = 63
        'txt_Likes
        Me.txt_Likes.Border.Class = "TextBoxBorder"
        Me.txt_Likes.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Likes.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Likes.Location = New System.Drawing.Point(185, 455)
        Me.txt_Likes.Name = "txt_Likes"
        Me.txt_Likes.PreventEnterBeep = True
        Me.txt_Likes.Size = New System.Drawing.Size(188, 21)
        Me.txt_Likes.TabIndex = 63
        'txt_Outtake
        Me.txt_Outtake.Border.Class = "TextBoxBorder"
        Me.txt_Outtake.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Outtake.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Outtake.Location = New System.Drawing.Point(185, 433)
        Me.txt_Outtake.Name = "txt_Outtake"
        Me.txt_Outtake.PreventEnterBeep = True
        Me.txt_Outtake.Size = New System.Drawing.Size(188, 21)
        Me.txt_Outtake.TabIndex = 63
        'txt_Intake
        Me.txt_Intake.Border.Class = "TextBoxBorder"
        Me.txt_Intake.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Intake.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Intake.Location = New System.Drawing.Point(185, 411)
        Me.txt_Intake.Name = "txt_Intake"
        Me.txt_Intake.PreventEnterBeep = True
        Me.txt_Intake.Size = New System.Drawing.Size(188, 21)
        Me.txt_Intake.TabIndex = 63
        'txt_Sleep
        Me.txt_Sleep.Border.Class = "TextBoxBorder"
        Me.txt_Sleep.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Sleep.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Sleep.Location = New System.Drawing.Point(185, 389)
        Me.txt_Sleep.Name = "txt_Sleep"
        Me.txt_Sleep.PreventEnterBeep = True
        Me.txt_Sleep.Size = New System.Drawing.Size(188, 21)
        Me.txt_Sleep.TabIndex = 63
        'LabelX36
        Me.LabelX36.AutoSize = True
        Me.LabelX36.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX36.FontBold = True
        Me.LabelX36.ForeColor = System.Drawing.Color.Black
        Me.LabelX36.Location = New System.Drawing.Point(434, 430)
        Me.LabelX36.Name = "LabelX36"
        Me.LabelX36.Size = New System.Drawing.Size(79, 18)
        Me.LabelX36.Symbol = ChrW(&HF0DA)
        Me.LabelX36.SymbolSize = 10.0!
        Me.LabelX36.TabIndex = 60
        Me.LabelX36.Text = "간호사ID"
        'txt_Riches
        Me.txt_Riches.Border.Class = "TextBoxBorder"
        Me.txt_Riches.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Riches.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Riches.Location = New System.Drawing.Point(185, 318)
        Me.txt_Riches.Name = "txt_Riches"
        Me.txt_Riches.PreventEnterBeep = True
        Me.txt_Riches.Size = New System.Drawing.Size(188, 21)
        Me.txt_Riches.TabIndex = 9
        'LabelX34
        Me.LabelX34.AutoSize = True
        Me.LabelX34.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX34.FontBold = True
        Me.LabelX34.ForeColor = System.Drawing.Color.Black
        Me.LabelX34.Location = New System.Drawing.Point(100, 642)
        Me.LabelX34.Name = "LabelX34"
        Me.LabelX34.Size = New System.Drawing.Size(54, 18)
        Me.LabelX34.Symbol = ChrW(&HF0DA)
        Me.LabelX34.SymbolSize = 10.0!
        Me.LabelX34.TabIndex = 60
        Me.LabelX34.Text = "신장"
        'LabelX35
        Me.LabelX35.AutoSize = True
        Me.LabelX35.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX35.FontBold = True
        Me.LabelX35.ForeColor = System.Drawing.Color.Black
        Me.LabelX35.Location = New System.Drawing.Point(434, 408)
        Me.LabelX35.Name = "LabelX35"
        Me.LabelX35.Size = New System.Drawing.Size(92, 18)
        Me.LabelX35.Symbol = ChrW(&HF0DA)
        Me.LabelX35.SymbolSize = 10.0!
        Me.LabelX35.TabIndex = 60
        Me.LabelX35.Text = "환자보호자"
        'txt_Married
        Me.txt_Married.Border.Class = "TextBoxBorder"
        Me.txt_Married.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Married.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Married.Location = New System.Drawing.Point(185, 296)
        Me.txt_Married.Name = "txt_Married"
        Me.txt_Married.PreventEnterBeep = True
        Me.txt_Married.Size = New System.Drawing.Size(188, 21)
        Me.txt_Married.TabIndex = 8
        'LabelX33
        Me.LabelX33.AutoSize = True
        Me.LabelX33.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX33.FontBold = True
        Me.LabelX33.ForeColor = System.Drawing.Color.Black
        Me.LabelX33.Location = New System.Drawing.Point(100, 620)
        Me.LabelX33.Name = "LabelX33"
        Me.LabelX33.Size = New System.Drawing.Size(54, 18)
        Me.LabelX33.Symbol = ChrW(&HF0DA)
        Me.LabelX33.SymbolSize = 10.0!
        Me.LabelX33.TabIndex = 60
        Me.LabelX33.Text = "체중"
        'txt_Hobby
        Me.txt_Hobby.Border.Class = "TextBoxBorder"
        Me.txt_Hobby.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Hobby.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Hobby.Location = New System.Drawing.Point(185, 274)
        Me.txt_Hobby.Name = "txt_Hobby"
        Me.txt_Hobby.PreventEnterBeep = True
        Me.txt_Hobby.Size = New System.Drawing.Size(188, 21)
        Me.txt_Hobby.TabIndex = 7
        'LabelX32
        Me.LabelX32.AutoSize = True
        Me.LabelX32.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX32.FontBold = True
        Me.LabelX32.ForeColor = System.Drawing.Color.Black
        Me.LabelX32.Location = New System.Drawing.Point(100, 598)
        Me.LabelX32.Name = "LabelX32"
        Me.LabelX32.Size = New System.Drawing.Size(54, 18)
        Me.LabelX32.Symbol = ChrW(&HF0DA)
        Me.LabelX32.SymbolSize = 10.0!
        Me.LabelX32.TabIndex = 60
        Me.LabelX32.Text = "맥박"
        'txt_Religion
        Me.txt_Religion.Border.Class = "TextBoxBorder"
        Me.txt_Religion.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Religion.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Religion.Location = New System.Drawing.Point(185, 252)
        Me.txt_Religion.Name = "txt_Religion"
        Me.txt_Religion.PreventEnterBeep = True
        Me.txt_Religion.Size = New System.Drawing.Size(188, 21)
        Me.txt_Religion.TabIndex = 6
        'LabelX31
        Me.LabelX31.AutoSize = True
        Me.LabelX31.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX31.FontBold = True
        Me.LabelX31.ForeColor = System.Drawing.Color.Black
        Me.LabelX31.Location = New System.Drawing.Point(100, 576)
        Me.LabelX31.Name = "LabelX31"
        Me.LabelX31.Size = New System.Drawing.Size(54, 18)
        Me.LabelX31.Symbol = ChrW(&HF0DA)
        Me.LabelX31.SymbolSize = 10.0!
        Me.LabelX31.TabIndex = 60
        Me.LabelX31.Text = "체온"
        'txt_Background
        Me.txt_Background.Border.Class = "TextBoxBorder"
        Me.txt_Background.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Background.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Background.Location = New System.Drawing.Point(185, 230)
        Me.txt_Background.Name = "txt_Background"
        Me.txt_Background.PreventEnterBeep = True
        Me.txt_Background.Size = New System.Drawing.Size(188, 21)
        Me.txt_Background.TabIndex = 5
        'LabelX30
        Me.LabelX30.AutoSize = True
        Me.LabelX30.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX30.FontBold = True
        Me.LabelX30.ForeColor = System.Drawing.Color.Black
        Me.LabelX30.Location = New System.Drawing.Point(100, 554)
        Me.LabelX30.Name = "LabelX30"
        Me.LabelX30.Size = New System.Drawing.Size(54, 18)
        Me.LabelX30.Symbol = ChrW(&HF0DA)
        Me.LabelX30.SymbolSize = 10.0!
        Me.LabelX30.TabIndex = 60
        Me.LabelX30.Text = "혈압"
        'txt_Occupation
        Me.txt_Occupation.Border.Class = "TextBoxBorder"
        Me.txt_Occupation.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Occupation.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Occupation.Location = New System.Drawing.Point(185, 208)
        Me.txt_Occupation.Name = "txt_Occupation"
        Me.txt_Occupation.PreventEnterBeep = True
        Me.txt_Occupation.Size = New System.Drawing.Size(188, 21)
        Me.txt_Occupation.TabIndex = 4
        'LabelX29
        Me.LabelX29.AutoSize = True
        Me.LabelX29.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX29.FontBold = True
        Me.LabelX29.ForeColor = System.Drawing.Color.Black
        Me.LabelX29.Location = New System.Drawing.Point(100, 481)
        Me.LabelX29.Name = "LabelX29"
        Me.LabelX29.Size = New System.Drawing.Size(54, 18)
        Me.LabelX29.Symbol = ChrW(&HF0DA)
        Me.LabelX29.SymbolSize = 10.0!
        Me.LabelX29.TabIndex = 60
        Me.LabelX29.Text = "기타"
        'txt_Bohoja
        Me.txt_Bohoja.Border.Class = "TextBoxBorder"
        Me.txt_Bohoja.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Bohoja.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Bohoja.Location = New System.Drawing.Point(185, 146)
        Me.txt_Bohoja.Name = "txt_Bohoja"
        Me.txt_Bohoja.PreventEnterBeep = True
        Me.txt_Bohoja.Size = New System.Drawing.Size(188, 21)
        Me.txt_Bohoja.TabIndex = 3
        'LabelX28
        Me.LabelX28.AutoSize = True
        Me.LabelX28.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX28.FontBold = True
        Me.LabelX28.ForeColor = System.Drawing.Color.Black
        Me.LabelX28.Location = New System.Drawing.Point(100, 459)
        Me.LabelX28.Name = "LabelX28"
        Me.LabelX28.Size = New System.Drawing.Size(67, 18)
        Me.LabelX28.Symbol = ChrW(&HF0DA)
        Me.LabelX28.SymbolSize = 10.0!
        Me.LabelX28.TabIndex = 60
        Me.LabelX28.Text = "기호품"
        'txt_Gyungro
        Me.txt_Gyungro.Border.Class = "TextBoxBorder"
        Me.txt_Gyungro.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Gyungro.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Gyungro.Location = New System.Drawing.Point(185, 62)
        Me.txt_Gyungro.Name = "txt_Gyungro"
        Me.txt_Gyungro.PreventEnterBeep = True
        Me.txt_Gyungro.Size = New System.Drawing.Size(188, 21)
        Me.txt_Gyungro.TabIndex = 1
        'LabelX27
        Me.LabelX27.AutoSize = True
        Me.LabelX27.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX27.FontBold = True
        Me.LabelX27.ForeColor = System.Drawing.Color.Black
        Me.LabelX27.Location = New System.Drawing.Point(100, 437)
        Me.LabelX27.Name = "LabelX27"
        Me.LabelX27.Size = New System.Drawing.Size(54, 18)
        Me.LabelX27.Symbol = ChrW(&HF0DA)
        Me.LabelX27.SymbolSize = 10.0!
        Me.LabelX27.TabIndex = 60
        Me.LabelX27.Text = "배변"
        'chk_InCheck6
        Me.chk_InCheck6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck6.Location = New System.Drawing.Point(659, 78)
        Me.chk_InCheck6.Name = "chk_InCheck6"
        Me.chk_InCheck6.Size = New System.Drawing.Size(100, 23)
        Me.chk_InCheck6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck6.TabIndex = 63
        Me.chk_InCheck6.Text = "흡연규칙"
        'LabelX26
        Me.LabelX26.AutoSize = True
        Me.LabelX26.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX26.FontBold = True
        Me.LabelX26.ForeColor = System.Drawing.Color.Black
        Me.LabelX26.Location = New System.Drawing.Point(100, 415)
        Me.LabelX26.Name = "LabelX26"
        Me.LabelX26.Size = New System.Drawing.Size(79, 18)
        Me.LabelX26.Symbol = ChrW(&HF0DA)
        Me.LabelX26.SymbolSize = 10.0!
        Me.LabelX26.TabIndex = 60
        Me.LabelX26.Text = "기호식품"
        'chk_InCheck5
        Me.chk_InCheck5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck5.Location = New System.Drawing.Point(659, 49)
        Me.chk_InCheck5.Name = "chk_InCheck5"
        Me.chk_InCheck5.Size = New System.Drawing.Size(156, 23)
        Me.chk_InCheck5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck5.TabIndex = 63
        Me.chk_InCheck5.Text = "위험물품 개인소지 금지"
        'LabelX25
        Me.LabelX25.AutoSize = True
        Me.LabelX25.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX25.FontBold = True
        Me.LabelX25.ForeColor = System.Drawing.Color.Black
        Me.LabelX25.Location = New System.Drawing.Point(100, 393)
        Me.LabelX25.Name = "LabelX25"
        Me.LabelX25.Size = New System.Drawing.Size(54, 18)
        Me.LabelX25.Symbol = ChrW(&HF0DA)
        Me.LabelX25.SymbolSize = 10.0!
        Me.LabelX25.TabIndex = 60
        Me.LabelX25.Text = "수면"
        'chk_InCheck4
        Me.chk_InCheck4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck4.Location = New System.Drawing.Point(453, 163)
        Me.chk_InCheck4.Name = "chk_InCheck4"
        Me.chk_InCheck4.Size = New System.Drawing.Size(140, 23)
        Me.chk_InCheck4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck4.TabIndex = 63
        Me.chk_InCheck4.Text = "욕실 사용시간 안내"
        'LabelX24
        Me.LabelX24.AutoSize = True
        Me.LabelX24.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX24.FontBold = True
        Me.LabelX24.ForeColor = System.Drawing.Color.Black
        Me.LabelX24.Location = New System.Drawing.Point(100, 322)
        Me.LabelX24.Name = "LabelX24"
        Me.LabelX24.Size = New System.Drawing.Size(79, 18)
        Me.LabelX24.Symbol = ChrW(&HF0DA)
        Me.LabelX24.SymbolSize = 10.0!
        Me.LabelX24.TabIndex = 60
        Me.LabelX24.Text = "경제정도"
        'chk_InCheck3
        Me.chk_InCheck3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck3.Location = New System.Drawing.Point(453, 134)
        Me.chk_InCheck3.Name = "chk_InCheck3"
        Me.chk_InCheck3.Size = New System.Drawing.Size(125, 23)
        Me.chk_InCheck3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck3.TabIndex = 63
        Me.chk_InCheck3.Text = "전화사용 안내"
        'LabelX23
        Me.LabelX23.AutoSize = True
        Me.LabelX23.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX23.FontBold = True
        Me.LabelX23.ForeColor = System.Drawing.Color.Black
        Me.LabelX23.Location = New System.Drawing.Point(100, 300)
        Me.LabelX23.Name = "LabelX23"
        Me.LabelX23.Size = New System.Drawing.Size(79, 18)
        Me.LabelX23.Symbol = ChrW(&HF0DA)
        Me.LabelX23.SymbolSize = 10.0!
        Me.LabelX23.TabIndex = 60
        Me.LabelX23.Text = "결혼여부"
        'chk_InCheck2
        Me.chk_InCheck2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck2.Location = New System.Drawing.Point(453, 105)
        Me.chk_InCheck2.Name = "chk_InCheck2"
        Me.chk_InCheck2.Size = New System.Drawing.Size(125, 23)
        Me.chk_InCheck2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck2.TabIndex = 63
        Me.chk_InCheck2.Text = "보호자 면회안내"
        'LabelX22
        Me.LabelX22.AutoSize = True
        Me.LabelX22.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX22.FontBold = True
        Me.LabelX22.ForeColor = System.Drawing.Color.Black
        Me.LabelX22.Location = New System.Drawing.Point(100, 278)
        Me.LabelX22.Name = "LabelX22"
        Me.LabelX22.Size = New System.Drawing.Size(54, 18)
        Me.LabelX22.Symbol = ChrW(&HF0DA)
        Me.LabelX22.SymbolSize = 10.0!
        Me.LabelX22.TabIndex = 60
        Me.LabelX22.Text = "취미"
        'chk_InCheck1
        Me.chk_InCheck1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck1.Location = New System.Drawing.Point(453, 78)
        Me.chk_InCheck1.Name = "chk_InCheck1"
        Me.chk_InCheck1.Size = New System.Drawing.Size(100, 23)
        Me.chk_InCheck1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck1.TabIndex = 63
        Me.chk_InCheck1.Text = "식사시간"
        'LabelX21
        Me.LabelX21.AutoSize = True
        Me.LabelX21.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX21.FontBold = True
        Me.LabelX21.ForeColor = System.Drawing.Color.Black
        Me.LabelX21.Location = New System.Drawing.Point(100, 256)
        Me.LabelX21.Name = "LabelX21"
        Me.LabelX21.Size = New System.Drawing.Size(54, 18)
        Me.LabelX21.Symbol = ChrW(&HF0DA)
        Me.LabelX21.SymbolSize = 10.0!
        Me.LabelX21.TabIndex = 60
        Me.LabelX21.Text = "종교"
        'chk_InCheck0
        Me.chk_InCheck0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_InCheck0.Location = New System.Drawing.Point(453, 49)
        Me.chk_InCheck0.Name = "chk_InCheck0"
        Me.chk_InCheck0.Size = New System.Drawing.Size(125, 23)
        Me.chk_InCheck0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_InCheck0.TabIndex = 63
        Me.chk_InCheck0.Text = "입원 준비 물품"
        'LabelX20
        Me.LabelX20.AutoSize = True
        Me.LabelX20.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX20.FontBold = True
        Me.LabelX20.ForeColor = System.Drawing.Color.Black
        Me.LabelX20.Location = New System.Drawing.Point(100, 234)
        Me.LabelX20.Name = "LabelX20"
        Me.LabelX20.Size = New System.Drawing.Size(54, 18)
        Me.LabelX20.Symbol = ChrW(&HF0DA)
        Me.LabelX20.SymbolSize = 10.0!
        Me.LabelX20.TabIndex = 60
        Me.LabelX20.Text = "학력"
        'com_Bohoja
        Me.com_Bohoja.DisplayMember = "Text"
        Me.com_Bohoja.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Bohoja.DropDownHeight = 200
        Me.com_Bohoja.DropDownWidth = 150
        Me.com_Bohoja.FormattingEnabled = True
        Me.com_Bohoja.IntegralHeight = False
        Me.com_Bohoja.ItemHeight = 16
        Me.com_Bohoja.Location = New System.Drawing.Point(185, 123)
        Me.com_Bohoja.Name = "com_Bohoja"
        Me.com_Bohoja.Size = New System.Drawing.Size(89, 22)
        Me.com_Bohoja.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Bohoja.TabIndex = 2
        'LabelX19
        Me.LabelX19.AutoSize = True
        Me.LabelX19.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX19.FontBold = True
        Me.LabelX19.ForeColor = System.Drawing.Color.Black
        Me.LabelX19.Location = New System.Drawing.Point(100, 212)
        Me.LabelX19.Name = "LabelX19"
        Me.LabelX19.Size = New System.Drawing.Size(54, 18)
        Me.LabelX19.Symbol = ChrW(&HF0DA)
        Me.LabelX19.SymbolSize = 10.0!
        Me.LabelX19.TabIndex = 60
        Me.LabelX19.Text = "직업"
        'spr_Inthing
        Me.spr_Inthing.AccessibleDescription = "FpSpread2, Sheet1, Row 0, Column 0, 사복/신발"
        Me.spr_Inthing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_Inthing.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.spr_Inthing.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Inthing.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr_Inthing.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.spr_Inthing.HorizontalScrollBar.TabIndex = 24
        Me.spr_Inthing.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.spr_Inthing.Location = New System.Drawing.Point(435, 220)
        Me.spr_Inthing.Name = "spr_Inthing"
        Me.spr_Inthing.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Inthing_Sheet1})
        Me.spr_Inthing.Size = New System.Drawing.Size(390, 172)
        Me.spr_Inthing.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016Colorful
        Me.spr_Inthing.TabIndex = 62
        Me.spr_Inthing.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Inthing.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer2.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.spr_Inthing.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.spr_Inthing.VerticalScrollBar.TabIndex = 25
        Me.spr_Inthing.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        'spr_Inthing_Sheet1
        Me.spr_Inthing_Sheet1.Reset()
        Me.spr_Inthing_Sheet1.SheetName = "Sheet1"
        Me.spr_Inthing_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Inthing_Sheet1.ColumnCount = 5
        Me.spr_Inthing_Sheet1.RowCount = 5
        Me.spr_Inthing_Sheet1.Cells.Get(0, 0).Locked = True
        Me.spr_Inthing_Sheet1.Cells.Get(0, 0).Value = "사복/신발"
        Me.spr_Inthing_Sheet1.Cells.Get(1, 0).Locked = True
        Me.spr_Inthing_Sheet1.Cells.Get(1, 0).Value = "현금/CD카드"
        Me.spr_Inthing_Sheet1.Cells.Get(2, 0).Locked = True
        Me.spr_Inthing_Sheet1.Cells.Get(2, 0).Value = "귀금속/시계"
        Me.spr_Inthing_Sheet1.Cells.Get(3, 0).Locked = True
        Me.spr_Inthing_Sheet1.Cells.Get(3, 0).Value = "신분증"
        Me.spr_Inthing_Sheet1.Cells.Get(4, 0).Locked = True
        Me.spr_Inthing_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "품목"
        Me.spr_Inthing_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "환자"
        Me.spr_Inthing_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "병원"
        Me.spr_Inthing_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "귀가"
        Me.spr_Inthing_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "비고"
        Me.spr_Inthing_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(0).Label = "품목"
        Me.spr_Inthing_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(0).Width = 113.0!
        Me.spr_Inthing_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(1).Label = "환자"
        Me.spr_Inthing_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(2).Label = "병원"
        Me.spr_Inthing_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(3).Label = "귀가"
        Me.spr_Inthing_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Inthing_Sheet1.Columns.Get(4).Label = "비고"
        Me.spr_Inthing_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Inthing_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Inthing_Sheet1.RowHeader.Cells.Get(0, 0).RowSpan = 5
        Me.spr_Inthing_Sheet1.RowHeader.Cells.Get(0, 0).Value = "환" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "자" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "사" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "물" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "보" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "관" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "상" & _
    Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "태"
        Me.spr_Inthing_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Inthing_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.Rows.Get(0).Height = 30.0!
        Me.spr_Inthing_Sheet1.Rows.Get(0).Label = "환" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "자" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "사" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "물" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "보" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "관" & Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "상" & _
    Microsoft.VisualBasic.ChrW(13) & Microsoft.VisualBasic.ChrW(10) & "태"
        Me.spr_Inthing_Sheet1.Rows.Get(1).Height = 30.0!
        Me.spr_Inthing_Sheet1.Rows.Get(2).Height = 30.0!
        Me.spr_Inthing_Sheet1.Rows.Get(3).Height = 30.0!
        Me.spr_Inthing_Sheet1.Rows.Get(4).Height = 30.0!
        Me.spr_Inthing_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Inthing_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_Inthing_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016Colorful"
        Me.spr_Inthing_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Inthing_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'LabelX18
        Me.LabelX18.AutoSize = True
        Me.LabelX18.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX18.FontBold = True
        Me.LabelX18.ForeColor = System.Drawing.Color.Black
        Me.LabelX18.Location = New System.Drawing.Point(100, 150)
        Me.LabelX18.Name = "LabelX18"
        Me.LabelX18.Size = New System.Drawing.Size(54, 18)
        Me.LabelX18.Symbol = ChrW(&HF0DA)
        Me.LabelX18.SymbolSize = 10.0!
        Me.LabelX18.TabIndex = 60
        Me.LabelX18.Text = "비고"
        'com_Gyungro
        Me.com_Gyungro.DisplayMember = "Text"
        Me.com_Gyungro.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Gyungro.DropDownHeight = 200
        Me.com_Gyungro.DropDownWidth = 150
        Me.com_Gyungro.FormattingEnabled = True
        Me.com_Gyungro.IntegralHeight = False
        Me.com_Gyungro.ItemHeight = 16
        Me.com_Gyungro.Location = New System.Drawing.Point(185, 39)
        Me.com_Gyungro.Name = "com_Gyungro"
        Me.com_Gyungro.Size = New System.Drawing.Size(143, 22)
        Me.com_Gyungro.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Gyungro.TabIndex = 0
        'LabelX17
        Me.LabelX17.AutoSize = True
        Me.LabelX17.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX17.FontBold = True
        Me.LabelX17.ForeColor = System.Drawing.Color.Black
        Me.LabelX17.Location = New System.Drawing.Point(100, 126)
        Me.LabelX17.Name = "LabelX17"
        Me.LabelX17.Size = New System.Drawing.Size(67, 18)
        Me.LabelX17.Symbol = ChrW(&HF0DA)
        Me.LabelX17.SymbolSize = 10.0!
        Me.LabelX17.TabIndex = 60
        Me.LabelX17.Text = "동반자"
        'LabelX16
        Me.LabelX16.AutoSize = True
        Me.LabelX16.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX16.FontBold = True
        Me.LabelX16.ForeColor = System.Drawing.Color.Black
        Me.LabelX16.Location = New System.Drawing.Point(100, 66)
        Me.LabelX16.Name = "LabelX16"
        Me.LabelX16.Size = New System.Drawing.Size(54, 18)
        Me.LabelX16.Symbol = ChrW(&HF0DA)
        Me.LabelX16.SymbolSize = 10.0!
        Me.LabelX16.TabIndex = 60
        Me.LabelX16.Text = "비고"
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(100, 42)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "경로"
        'LabelX15
        Me.LabelX15.AutoSize = True
        Me.LabelX15.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX15.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX15.FontBold = True
        Me.LabelX15.ForeColor = System.Drawing.Color.Blue
        Me.LabelX15.Location = New System.Drawing.Point(435, 191)
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(152, 23)
        Me.LabelX15.SymbolSize = 10.0!
        Me.LabelX15.TabIndex = 60
        Me.LabelX15.Text = "환자 사물 보관상태"
        'LabelX14
        Me.LabelX14.AutoSize = True
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX14.FontBold = True
        Me.LabelX14.ForeColor = System.Drawing.Color.Black
        Me.LabelX14.Location = New System.Drawing.Point(519, 14)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(223, 23)
        Me.LabelX14.SymbolSize = 10.0!
        Me.LabelX14.TabIndex = 60
        Me.LabelX14.Text = "< 입원시 간호 및 교육내용 >"
        'LabelX13
        Me.LabelX13.AutoSize = True
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX13.FontBold = True
        Me.LabelX13.ForeColor = System.Drawing.Color.Black
        Me.LabelX13.Location = New System.Drawing.Point(80, 521)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(96, 23)
        Me.LabelX13.SymbolSize = 10.0!
        Me.LabelX13.TabIndex = 60
        Me.LabelX13.Text = "5) 활력상태"
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX11.FontBold = True
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(80, 360)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(96, 23)
        Me.LabelX11.SymbolSize = 10.0!
        Me.LabelX11.TabIndex = 60
        Me.LabelX11.Text = "4) 생활습관"
        'LabelX10
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX10.FontBold = True
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(80, 185)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(63, 23)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 60
        Me.LabelX10.Text = "3) 배경"
        'LabelX7
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.FontBold = True
        Me.LabelX7.ForeColor = System.Drawing.Color.Black
        Me.LabelX7.Location = New System.Drawing.Point(80, 97)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(129, 23)
        Me.LabelX7.SymbolSize = 10.0!
        Me.LabelX7.TabIndex = 60
        Me.LabelX7.Text = "2) 입원시동반자"
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(80, 17)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(96, 23)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 60
        Me.LabelX3.Text = "1) 입원경로"
        'SuperTabItem1
        Me.SuperTabItem1.AttachedControl = Me.SuperTabControlPanel1
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "( I ) 일반적배경"
        'SuperTabControlPanel3
        Me.SuperTabControlPanel3.Controls.Add(Me.PanelEx5)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(901, 865)
    End Sub

End Class
