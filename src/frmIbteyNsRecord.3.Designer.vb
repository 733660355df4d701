Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()

        Me.LabelX62.FontBold = True
        Me.LabelX62.ForeColor = System.Drawing.Color.Black
        Me.LabelX62.Location = New System.Drawing.Point(0, 205)
        Me.LabelX62.Name = "LabelX62"
        Me.LabelX62.Size = New System.Drawing.Size(92, 18)
        Me.LabelX62.Symbol = ChrW(&HF0DA)
        Me.LabelX62.SymbolSize = 10.0!
        Me.LabelX62.TabIndex = 65
        Me.LabelX62.Text = "호흡기장애"
        '
        'PanelEx21
        '
        Me.PanelEx21.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx21.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx21.Controls.Add(Me.chk의식_시간)
        Me.PanelEx21.Controls.Add(Me.chk의식_장소)
        Me.PanelEx21.Controls.Add(Me.chk의식_사람)
        Me.PanelEx21.Controls.Add(Me.LabelX54)
        Me.PanelEx21.Controls.Add(Me.LabelX55)
        Me.PanelEx21.Controls.Add(Me.opt의식_무의식)
        Me.PanelEx21.Controls.Add(Me.opt의식_혼미)
        Me.PanelEx21.Controls.Add(Me.opt의식_혼돈)
        Me.PanelEx21.Controls.Add(Me.opt의식_정상)
        Me.PanelEx21.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx21.Location = New System.Drawing.Point(95, 86)
        Me.PanelEx21.Name = "PanelEx21"
        Me.PanelEx21.Size = New System.Drawing.Size(354, 46)
        Me.PanelEx21.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx21.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx21.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx21.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx21.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx21.Style.GradientAngle = 90
        Me.PanelEx21.TabIndex = 583
        '
        'chk의식_시간
        '
        Me.chk의식_시간.AutoSize = True
        Me.chk의식_시간.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk의식_시간.Location = New System.Drawing.Point(193, 22)
        Me.chk의식_시간.Name = "chk의식_시간"
        Me.chk의식_시간.Size = New System.Drawing.Size(51, 18)
        Me.chk의식_시간.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk의식_시간.TabIndex = 590
        Me.chk의식_시간.Text = "시간"
        '
        'chk의식_장소
        '
        Me.chk의식_장소.AutoSize = True
        Me.chk의식_장소.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk의식_장소.Location = New System.Drawing.Point(139, 22)
        Me.chk의식_장소.Name = "chk의식_장소"
        Me.chk의식_장소.Size = New System.Drawing.Size(51, 18)
        Me.chk의식_장소.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk의식_장소.TabIndex = 589
        Me.chk의식_장소.Text = "장소"
        '
        'chk의식_사람
        '
        Me.chk의식_사람.AutoSize = True
        Me.chk의식_사람.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk의식_사람.Location = New System.Drawing.Point(74, 22)
        Me.chk의식_사람.Name = "chk의식_사람"
        Me.chk의식_사람.Size = New System.Drawing.Size(51, 18)
        Me.chk의식_사람.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk의식_사람.TabIndex = 588
        Me.chk의식_사람.Text = "사람"
        '
        'LabelX54
        '
        Me.LabelX54.AutoSize = True
        Me.LabelX54.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX54.FontBold = True
        Me.LabelX54.ForeColor = System.Drawing.Color.Black
        Me.LabelX54.Location = New System.Drawing.Point(244, 25)
        Me.LabelX54.Name = "LabelX54"
        Me.LabelX54.Size = New System.Drawing.Size(13, 16)
        Me.LabelX54.SymbolSize = 10.0!
        Me.LabelX54.TabIndex = 66
        Me.LabelX54.Text = "]"
        '
        'LabelX55
        '
        Me.LabelX55.AutoSize = True
        Me.LabelX55.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX55.FontBold = True
        Me.LabelX55.ForeColor = System.Drawing.Color.Black
        Me.LabelX55.Location = New System.Drawing.Point(57, 25)
        Me.LabelX55.Name = "LabelX55"
        Me.LabelX55.Size = New System.Drawing.Size(21, 16)
        Me.LabelX55.SymbolSize = 10.0!
        Me.LabelX55.TabIndex = 67
        Me.LabelX55.Text = "[ "
        '
        'opt의식_무의식
        '
        Me.opt의식_무의식.AutoSize = True
        Me.opt의식_무의식.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt의식_무의식.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt의식_무의식.Location = New System.Drawing.Point(180, 1)
        Me.opt의식_무의식.Name = "opt의식_무의식"
        Me.opt의식_무의식.Size = New System.Drawing.Size(64, 18)
        Me.opt의식_무의식.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt의식_무의식.TabIndex = 587
        Me.opt의식_무의식.Text = "무의식"
        '
        'opt의식_혼미
        '
        Me.opt의식_혼미.AutoSize = True
        Me.opt의식_혼미.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt의식_혼미.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt의식_혼미.Location = New System.Drawing.Point(121, 1)
        Me.opt의식_혼미.Name = "opt의식_혼미"
        Me.opt의식_혼미.Size = New System.Drawing.Size(51, 18)
        Me.opt의식_혼미.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt의식_혼미.TabIndex = 586
        Me.opt의식_혼미.Text = "혼미"
        '
        'opt의식_혼돈
        '
        Me.opt의식_혼돈.AutoSize = True
        Me.opt의식_혼돈.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt의식_혼돈.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt의식_혼돈.Location = New System.Drawing.Point(62, 1)
        Me.opt의식_혼돈.Name = "opt의식_혼돈"
        Me.opt의식_혼돈.Size = New System.Drawing.Size(51, 18)
        Me.opt의식_혼돈.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt의식_혼돈.TabIndex = 585
        Me.opt의식_혼돈.Text = "혼돈"
        '
        'opt의식_정상
        '
        Me.opt의식_정상.AutoSize = True
        Me.opt의식_정상.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt의식_정상.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt의식_정상.Location = New System.Drawing.Point(3, 1)
        Me.opt의식_정상.Name = "opt의식_정상"
        Me.opt의식_정상.Size = New System.Drawing.Size(51, 18)
        Me.opt의식_정상.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt의식_정상.TabIndex = 584
        Me.opt의식_정상.Text = "정상"
        '
        'LabelX56
        '
        Me.LabelX56.AutoSize = True
        Me.LabelX56.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX56.FontBold = True
        Me.LabelX56.ForeColor = System.Drawing.Color.Black
        Me.LabelX56.Location = New System.Drawing.Point(0, 134)
        Me.LabelX56.Name = "LabelX56"
        Me.LabelX56.Size = New System.Drawing.Size(92, 18)
        Me.LabelX56.Symbol = ChrW(&HF0DA)
        Me.LabelX56.SymbolSize = 10.0!
        Me.LabelX56.TabIndex = 65
        Me.LabelX56.Text = "소화기장애"
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.opt영양_나쁨)
        Me.PanelEx4.Controls.Add(Me.opt영양_보통)
        Me.PanelEx4.Controls.Add(Me.opt영양_좋음)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Location = New System.Drawing.Point(95, 60)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(354, 23)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 579
        '
        'opt영양_나쁨
        '
        Me.opt영양_나쁨.AutoSize = True
        Me.opt영양_나쁨.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt영양_나쁨.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt영양_나쁨.Location = New System.Drawing.Point(121, 1)
        Me.opt영양_나쁨.Name = "opt영양_나쁨"
        Me.opt영양_나쁨.Size = New System.Drawing.Size(51, 18)
        Me.opt영양_나쁨.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt영양_나쁨.TabIndex = 582
        Me.opt영양_나쁨.Text = "나쁨"
        '
        'opt영양_보통
        '
        Me.opt영양_보통.AutoSize = True
        Me.opt영양_보통.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt영양_보통.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt영양_보통.Location = New System.Drawing.Point(62, 1)
        Me.opt영양_보통.Name = "opt영양_보통"
        Me.opt영양_보통.Size = New System.Drawing.Size(51, 18)
        Me.opt영양_보통.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt영양_보통.TabIndex = 581
        Me.opt영양_보통.Text = "보통"
        '
        'opt영양_좋음
        '
        Me.opt영양_좋음.AutoSize = True
        Me.opt영양_좋음.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt영양_좋음.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt영양_좋음.Location = New System.Drawing.Point(3, 1)
        Me.opt영양_좋음.Name = "opt영양_좋음"
        Me.opt영양_좋음.Size = New System.Drawing.Size(51, 18)
        Me.opt영양_좋음.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt영양_좋음.TabIndex = 580
        Me.opt영양_좋음.Text = "좋음"
        '
        'LabelX53
        '
        Me.LabelX53.AutoSize = True
        Me.LabelX53.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX53.FontBold = True
        Me.LabelX53.ForeColor = System.Drawing.Color.Black
        Me.LabelX53.Location = New System.Drawing.Point(0, 86)
        Me.LabelX53.Name = "LabelX53"
        Me.LabelX53.Size = New System.Drawing.Size(79, 18)
        Me.LabelX53.Symbol = ChrW(&HF0DA)
        Me.LabelX53.SymbolSize = 10.0!
        Me.LabelX53.TabIndex = 65
        Me.LabelX53.Text = "의식상태"
        '
        'LabelX52
        '
        Me.LabelX52.AutoSize = True
        Me.LabelX52.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX52.FontBold = True
        Me.LabelX52.ForeColor = System.Drawing.Color.Black
        Me.LabelX52.Location = New System.Drawing.Point(0, 62)
        Me.LabelX52.Name = "LabelX52"
        Me.LabelX52.Size = New System.Drawing.Size(54, 18)
        Me.LabelX52.Symbol = ChrW(&HF0DA)
        Me.LabelX52.SymbolSize = 10.0!
        Me.LabelX52.TabIndex = 65
        Me.LabelX52.Text = "영양"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.GroupPanel2.Controls.Add(Me.txt주증상)
        Me.GroupPanel2.Controls.Add(Me.PanelEx8)
        Me.GroupPanel2.Controls.Add(Me.LabelX8)
        Me.GroupPanel2.Controls.Add(Me.dti발병일)
        Me.GroupPanel2.Controls.Add(Me.dti입원일자)
        Me.GroupPanel2.Controls.Add(Me.LabelX4)
        Me.GroupPanel2.Controls.Add(Me.PanelEx9)
        Me.GroupPanel2.Controls.Add(Me.txt병동)
        Me.GroupPanel2.Controls.Add(Me.PanelEx19)
        Me.GroupPanel2.Controls.Add(Me.PanelEx18)
        Me.GroupPanel2.Controls.Add(Me.PanelEx17)
        Me.GroupPanel2.Controls.Add(Me.PanelEx16)
        Me.GroupPanel2.Controls.Add(Me.PanelEx13)
        Me.GroupPanel2.Controls.Add(Me.PanelEx12)
        Me.GroupPanel2.Controls.Add(Me.PanelEx15)
        Me.GroupPanel2.Controls.Add(Me.PanelEx14)
        Me.GroupPanel2.Controls.Add(Me.PanelEx11)
        Me.GroupPanel2.Controls.Add(Me.PanelEx10)
        Me.GroupPanel2.Controls.Add(Me.PanelEx7)
        Me.GroupPanel2.Controls.Add(Me.LabelX5)
        Me.GroupPanel2.Controls.Add(Me.LabelX39)
        Me.GroupPanel2.Controls.Add(Me.cmb진료실)
        Me.GroupPanel2.Controls.Add(Me.LabelX36)
        Me.GroupPanel2.Controls.Add(Me.LabelX1)
        Me.GroupPanel2.Controls.Add(Me.LabelX33)
        Me.GroupPanel2.Controls.Add(Me.LabelX14)
        Me.GroupPanel2.Controls.Add(Me.LabelX24)
        Me.GroupPanel2.Controls.Add(Me.LabelX45)
        Me.GroupPanel2.Controls.Add(Me.LabelX44)
        Me.GroupPanel2.Controls.Add(Me.LabelX13)
        Me.GroupPanel2.Controls.Add(Me.LabelX28)
        Me.GroupPanel2.Controls.Add(Me.LabelX21)
        Me.GroupPanel2.Controls.Add(Me.LabelX27)
        Me.GroupPanel2.Controls.Add(Me.LabelX11)
        Me.GroupPanel2.Controls.Add(Me.LabelX18)
        Me.GroupPanel2.Controls.Add(Me.LabelX10)
        Me.GroupPanel2.Controls.Add(Me.LabelX15)
        Me.GroupPanel2.Controls.Add(Me.LabelX7)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(4, 112)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(480, 687)
        Me.GroupPanel2.Style.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel2.Style.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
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
        Me.GroupPanel2.Style.Font = New System.Drawing.Font("굴림", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.GroupPanel2.Style.TextAlignment = DevComponents.DotNetBar.eStyleTextAlignment.Center
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 82
        Me.GroupPanel2.Text = "입원정보"
        '
        'txt주증상
        '
        Me.txt주증상.Border.Class = "TextBoxBorder"
        Me.txt주증상.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt주증상.Location = New System.Drawing.Point(138, 150)
        Me.txt주증상.Multiline = True
        Me.txt주증상.Name = "txt주증상"
        Me.txt주증상.PreventEnterBeep = True
        Me.txt주증상.Size = New System.Drawing.Size(333, 57)
        Me.txt주증상.TabIndex = 519
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.opt외부필름_유)
        Me.PanelEx8.Controls.Add(Me.opt외부필름_무)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Location = New System.Drawing.Point(340, 73)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(131, 23)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 510
        '
        'opt외부필름_유
        '
        Me.opt외부필름_유.AutoSize = True
        Me.opt외부필름_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt외부필름_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt외부필름_유.Location = New System.Drawing.Point(50, 3)
        Me.opt외부필름_유.Name = "opt외부필름_유"
        Me.opt외부필름_유.Size = New System.Drawing.Size(39, 18)
        Me.opt외부필름_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt외부필름_유.TabIndex = 512
        Me.opt외부필름_유.Text = "유"
        '
        'opt외부필름_무
        '
        Me.opt외부필름_무.AutoSize = True
        Me.opt외부필름_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt외부필름_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt외부필름_무.Location = New System.Drawing.Point(3, 3)
        Me.opt외부필름_무.Name = "opt외부필름_무"
        Me.opt외부필름_무.Size = New System.Drawing.Size(39, 18)
        Me.opt외부필름_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt외부필름_무.TabIndex = 511
        Me.opt외부필름_무.Text = "무"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(341, 53)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 88
        Me.LabelX8.Text = "외부필름"
        '
        'dti발병일
        '
        Me.dti발병일.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti발병일.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti발병일.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dti발병일.ButtonDropDown.Visible = True
        Me.dti발병일.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti발병일.IsPopupCalendarOpen = False
        Me.dti발병일.Location = New System.Drawing.Point(138, 126)
        Me.dti발병일.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti발병일.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti발병일.MonthCalendar.ClearButtonVisible = True
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti발병일.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti발병일.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dti발병일.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti발병일.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti발병일.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti발병일.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti발병일.MonthCalendar.TodayButtonVisible = True
        Me.dti발병일.Name = "dti발병일"
        Me.dti발병일.Size = New System.Drawing.Size(132, 21)
        Me.dti발병일.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti발병일.TabIndex = 518
        '
        'dti입원일자
        '
        Me.dti입원일자.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti입원일자.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti입원일자.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dti입원일자.ButtonDropDown.Visible = True
        Me.dti입원일자.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dti입원일자.IsPopupCalendarOpen = False
        Me.dti입원일자.Location = New System.Drawing.Point(80, 4)
        Me.dti입원일자.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti입원일자.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti입원일자.MonthCalendar.ClearButtonVisible = True
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti입원일자.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti입원일자.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dti입원일자.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dti입원일자.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti입원일자.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dti입원일자.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti입원일자.MonthCalendar.TodayButtonVisible = True
        Me.dti입원일자.Name = "dti입원일자"
        Me.dti입원일자.Size = New System.Drawing.Size(132, 21)
        Me.dti입원일자.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti입원일자.TabIndex = 500
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(0, 30)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 66
        Me.LabelX4.Text = "진료실"
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx9.Controls.Add(Me.opt입원방법_기타)
        Me.PanelEx9.Controls.Add(Me.opt입원방법_도보)
        Me.PanelEx9.Controls.Add(Me.opt입원방법_눕는차)
        Me.PanelEx9.Controls.Add(Me.opt입원방법_휠체어)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Location = New System.Drawing.Point(80, 100)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(352, 23)
        Me.PanelEx9.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.TabIndex = 513
        '
        'opt입원방법_기타
        '
        Me.opt입원방법_기타.AutoSize = True
        Me.opt입원방법_기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt입원방법_기타.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt입원방법_기타.Location = New System.Drawing.Point(208, 3)
        Me.opt입원방법_기타.Name = "opt입원방법_기타"
        Me.opt입원방법_기타.Size = New System.Drawing.Size(51, 18)
        Me.opt입원방법_기타.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt입원방법_기타.TabIndex = 517
        Me.opt입원방법_기타.Text = "기타"
        '
        'opt입원방법_도보
        '
        Me.opt입원방법_도보.AutoSize = True
        Me.opt입원방법_도보.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt입원방법_도보.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt입원방법_도보.Location = New System.Drawing.Point(145, 3)
        Me.opt입원방법_도보.Name = "opt입원방법_도보"
        Me.opt입원방법_도보.Size = New System.Drawing.Size(51, 18)
        Me.opt입원방법_도보.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt입원방법_도보.TabIndex = 516
        Me.opt입원방법_도보.Text = "도보"
        '
        'opt입원방법_눕는차
        '
        Me.opt입원방법_눕는차.AutoSize = True
        Me.opt입원방법_눕는차.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt입원방법_눕는차.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt입원방법_눕는차.Location = New System.Drawing.Point(72, 3)
        Me.opt입원방법_눕는차.Name = "opt입원방법_눕는차"
        Me.opt입원방법_눕는차.Size = New System.Drawing.Size(64, 18)
        Me.opt입원방법_눕는차.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt입원방법_눕는차.TabIndex = 515
        Me.opt입원방법_눕는차.Text = "눕는차"
        '
        'opt입원방법_휠체어
        '
        Me.opt입원방법_휠체어.AutoSize = True
        Me.opt입원방법_휠체어.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt입원방법_휠체어.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt입원방법_휠체어.Location = New System.Drawing.Point(3, 3)
        Me.opt입원방법_휠체어.Name = "opt입원방법_휠체어"
        Me.opt입원방법_휠체어.Size = New System.Drawing.Size(64, 18)
        Me.opt입원방법_휠체어.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt입원방법_휠체어.TabIndex = 514
        Me.opt입원방법_휠체어.Text = "휄체어"
        '
        'txt병동
        '
        Me.txt병동.Border.Class = "TextBoxBorder"
        Me.txt병동.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt병동.Location = New System.Drawing.Point(248, 27)
        Me.txt병동.Name = "txt병동"
        Me.txt병동.PreventEnterBeep = True
        Me.txt병동.Size = New System.Drawing.Size(120, 21)
        Me.txt병동.TabIndex = 502
        '
        'PanelEx19
        '
        Me.PanelEx19.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx19.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx19.Controls.Add(Me.txt흡연)
        Me.PanelEx19.Controls.Add(Me.opt흡연_유)
        Me.PanelEx19.Controls.Add(Me.opt흡연_무)
        Me.PanelEx19.Controls.Add(Me.LabelX42)
        Me.PanelEx19.Controls.Add(Me.LabelX43)
        Me.PanelEx19.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx19.Location = New System.Drawing.Point(120, 531)
        Me.PanelEx19.Name = "PanelEx19"
        Me.PanelEx19.Size = New System.Drawing.Size(354, 23)
        Me.PanelEx19.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx19.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx19.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx19.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx19.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx19.Style.GradientAngle = 90
        Me.PanelEx19.TabIndex = 569
        '
        'txt흡연
        '
        Me.txt흡연.Border.Class = "TextBoxBorder"
        Me.txt흡연.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt흡연.Location = New System.Drawing.Point(110, 1)
        Me.txt흡연.Name = "txt흡연"
        Me.txt흡연.PreventEnterBeep = True
        Me.txt흡연.Size = New System.Drawing.Size(215, 21)
        Me.txt흡연.TabIndex = 572
        '
        'opt흡연_유
        '
        Me.opt흡연_유.AutoSize = True
        Me.opt흡연_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt흡연_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt흡연_유.Location = New System.Drawing.Point(50, 3)
        Me.opt흡연_유.Name = "opt흡연_유"
        Me.opt흡연_유.Size = New System.Drawing.Size(39, 18)
        Me.opt흡연_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt흡연_유.TabIndex = 571
        Me.opt흡연_유.Text = "유"
        '
        'opt흡연_무
        '
        Me.opt흡연_무.AutoSize = True
        Me.opt흡연_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt흡연_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt흡연_무.Location = New System.Drawing.Point(3, 3)
        Me.opt흡연_무.Name = "opt흡연_무"
        Me.opt흡연_무.Size = New System.Drawing.Size(39, 18)
        Me.opt흡연_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt흡연_무.TabIndex = 570
        Me.opt흡연_무.Text = "무"
        '
        'LabelX42
        '
        Me.LabelX42.AutoSize = True
        Me.LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX42.FontBold = True
        Me.LabelX42.ForeColor = System.Drawing.Color.Black
        Me.LabelX42.Location = New System.Drawing.Point(330, 5)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(13, 16)
        Me.LabelX42.SymbolSize = 10.0!
        Me.LabelX42.TabIndex = 65
        Me.LabelX42.Text = "]"
        '
        'LabelX43
        '
        Me.LabelX43.AutoSize = True
        Me.LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX43.FontBold = True
        Me.LabelX43.ForeColor = System.Drawing.Color.Black
        Me.LabelX43.Location = New System.Drawing.Point(98, 5)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(21, 16)
        Me.LabelX43.SymbolSize = 10.0!
        Me.LabelX43.TabIndex = 65
        Me.LabelX43.Text = "[ "
        '
        'PanelEx18
        '
        Me.PanelEx18.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx18.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx18.Controls.Add(Me.txt음주)
        Me.PanelEx18.Controls.Add(Me.opt음주_유)
        Me.PanelEx18.Controls.Add(Me.opt음주_무)
        Me.PanelEx18.Controls.Add(Me.LabelX40)
        Me.PanelEx18.Controls.Add(Me.LabelX41)
        Me.PanelEx18.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx18.Location = New System.Drawing.Point(120, 504)
        Me.PanelEx18.Name = "PanelEx18"
        Me.PanelEx18.Size = New System.Drawing.Size(352, 23)
        Me.PanelEx18.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx18.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx18.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx18.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx18.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx18.Style.GradientAngle = 90
        Me.PanelEx18.TabIndex = 565
        '
        'txt음주
        '
        Me.txt음주.Border.Class = "TextBoxBorder"
        Me.txt음주.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt음주.Location = New System.Drawing.Point(110, 1)
        Me.txt음주.Name = "txt음주"
        Me.txt음주.PreventEnterBeep = True
        Me.txt음주.Size = New System.Drawing.Size(215, 21)
        Me.txt음주.TabIndex = 568
        '
        'opt음주_유
        '
        Me.opt음주_유.AutoSize = True
        Me.opt음주_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt음주_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt음주_유.Location = New System.Drawing.Point(50, 3)
        Me.opt음주_유.Name = "opt음주_유"
        Me.opt음주_유.Size = New System.Drawing.Size(39, 18)
        Me.opt음주_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt음주_유.TabIndex = 567
        Me.opt음주_유.Text = "유"
        '
        'opt음주_무
        '
        Me.opt음주_무.AutoSize = True
        Me.opt음주_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt음주_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt음주_무.Location = New System.Drawing.Point(3, 3)
        Me.opt음주_무.Name = "opt음주_무"
        Me.opt음주_무.Size = New System.Drawing.Size(39, 18)
        Me.opt음주_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt음주_무.TabIndex = 566
        Me.opt음주_무.Text = "무"
        '
        'LabelX40
        '
        Me.LabelX40.AutoSize = True
        Me.LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX40.FontBold = True
        Me.LabelX40.ForeColor = System.Drawing.Color.Black
        Me.LabelX40.Location = New System.Drawing.Point(330, 5)
        Me.LabelX40.Name = "LabelX40"
        Me.LabelX40.Size = New System.Drawing.Size(13, 16)
        Me.LabelX40.SymbolSize = 10.0!
        Me.LabelX40.TabIndex = 65
        Me.LabelX40.Text = "]"
        '
        'LabelX41
        '
        Me.LabelX41.AutoSize = True
        Me.LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX41.FontBold = True
        Me.LabelX41.ForeColor = System.Drawing.Color.Black
        Me.LabelX41.Location = New System.Drawing.Point(98, 6)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(21, 16)
        Me.LabelX41.SymbolSize = 10.0!
        Me.LabelX41.TabIndex = 65
        Me.LabelX41.Text = "[ "
        '
        'PanelEx17
        '
        Me.PanelEx17.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx17.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx17.Controls.Add(Me.dt영양_Tube)
        Me.PanelEx17.Controls.Add(Me.opt영양_치료식)
        Me.PanelEx17.Controls.Add(Me.opt영양_일반식)
        Me.PanelEx17.Controls.Add(Me.LabelX37)
        Me.PanelEx17.Controls.Add(Me.LabelX38)
        Me.PanelEx17.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx17.Location = New System.Drawing.Point(80, 476)
        Me.PanelEx17.Name = "PanelEx17"
        Me.PanelEx17.Size = New System.Drawing.Size(393, 23)
        Me.PanelEx17.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx17.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx17.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx17.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx17.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx17.Style.GradientAngle = 90
        Me.PanelEx17.TabIndex = 561
        '
        'dt영양_Tube
        '
        Me.dt영양_Tube.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt영양_Tube.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt영양_Tube.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dt영양_Tube.ButtonDropDown.Visible = True
        Me.dt영양_Tube.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Center
        Me.dt영양_Tube.IsPopupCalendarOpen = False
        Me.dt영양_Tube.Location = New System.Drawing.Point(266, 1)
        Me.dt영양_Tube.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt영양_Tube.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt영양_Tube.MonthCalendar.ClearButtonVisible = True
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt영양_Tube.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt영양_Tube.MonthCalendar.DisplayMonth = New Date(2017, 9, 1, 0, 0, 0, 0)
        Me.dt영양_Tube.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt영양_Tube.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt영양_Tube.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt영양_Tube.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt영양_Tube.MonthCalendar.TodayButtonVisible = True
        Me.dt영양_Tube.Name = "dt영양_Tube"
        Me.dt영양_Tube.Size = New System.Drawing.Size(117, 21)
        Me.dt영양_Tube.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt영양_Tube.TabIndex = 564
        '
        'opt영양_치료식
        '
        Me.opt영양_치료식.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt영양_치료식.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt영양_치료식.Location = New System.Drawing.Point(64, 3)
        Me.opt영양_치료식.Name = "opt영양_치료식"
        Me.opt영양_치료식.Size = New System.Drawing.Size(60, 18)
        Me.opt영양_치료식.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt영양_치료식.TabIndex = 563
        Me.opt영양_치료식.Text = "치료식"
        '
        'opt영양_일반식
        '
        Me.opt영양_일반식.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt영양_일반식.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt영양_일반식.Location = New System.Drawing.Point(3, 3)
        Me.opt영양_일반식.Name = "opt영양_일반식"
        Me.opt영양_일반식.Size = New System.Drawing.Size(60, 18)
        Me.opt영양_일반식.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt영양_일반식.TabIndex = 562
        Me.opt영양_일반식.Text = "일반식"
        '
        'LabelX37
        '
        Me.LabelX37.AutoSize = True
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.FontBold = True
        Me.LabelX37.ForeColor = System.Drawing.Color.Black
        Me.LabelX37.Location = New System.Drawing.Point(379, 4)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(13, 16)
        Me.LabelX37.SymbolSize = 10.0!
        Me.LabelX37.TabIndex = 65
        Me.LabelX37.Text = "]"
        '
        'LabelX38
        '
        Me.LabelX38.AutoSize = True
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.FontBold = True
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(120, 4)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(144, 18)
        Me.LabelX38.SymbolSize = 10.0!
        Me.LabelX38.TabIndex = 65
        Me.LabelX38.Text = "[ Tube Feeding 교환일:"
        '
        'PanelEx16
        '
        Me.PanelEx16.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx16.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx16.Controls.Add(Me.txt수면상태_보조방법)
        Me.PanelEx16.Controls.Add(Me.opt수면상태_불면)
        Me.PanelEx16.Controls.Add(Me.opt수면상태_정상)
        Me.PanelEx16.Controls.Add(Me.LabelX34)
        Me.PanelEx16.Controls.Add(Me.LabelX35)
        Me.PanelEx16.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx16.Location = New System.Drawing.Point(80, 448)
        Me.PanelEx16.Name = "PanelEx16"
        Me.PanelEx16.Size = New System.Drawing.Size(393, 23)
        Me.PanelEx16.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx16.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx16.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx16.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx16.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx16.Style.GradientAngle = 90
        Me.PanelEx16.TabIndex = 557
        '
        'txt수면상태_보조방법
        '
        Me.txt수면상태_보조방법.Border.Class = "TextBoxBorder"
        Me.txt수면상태_보조방법.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt수면상태_보조방법.Location = New System.Drawing.Point(197, 1)
        Me.txt수면상태_보조방법.Name = "txt수면상태_보조방법"
        Me.txt수면상태_보조방법.PreventEnterBeep = True
        Me.txt수면상태_보조방법.Size = New System.Drawing.Size(152, 21)
        Me.txt수면상태_보조방법.TabIndex = 560
        '
        'opt수면상태_불면
        '
        Me.opt수면상태_불면.AutoSize = True
        Me.opt수면상태_불면.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt수면상태_불면.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt수면상태_불면.Location = New System.Drawing.Point(59, 3)
        Me.opt수면상태_불면.Name = "opt수면상태_불면"
        Me.opt수면상태_불면.Size = New System.Drawing.Size(51, 18)
        Me.opt수면상태_불면.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt수면상태_불면.TabIndex = 559
        Me.opt수면상태_불면.Text = "불면"
    End Sub
End Class
