Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'PanelEx24
        '
        Me.PanelEx24.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx24.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx24.Controls.Add(Me.opt마비_유)
        Me.PanelEx24.Controls.Add(Me.opt마비_무)
        Me.PanelEx24.Controls.Add(Me.LabelX73)
        Me.PanelEx24.Controls.Add(Me.LabelX66)
        Me.PanelEx24.Controls.Add(Me.chk마비_하지_우)
        Me.PanelEx24.Controls.Add(Me.chk마비_상지_우)
        Me.PanelEx24.Controls.Add(Me.chk마비_하지_좌)
        Me.PanelEx24.Controls.Add(Me.chk마비_상지_좌)
        Me.PanelEx24.Controls.Add(Me.LabelX72)
        Me.PanelEx24.Controls.Add(Me.LabelX69)
        Me.PanelEx24.Controls.Add(Me.LabelX71)
        Me.PanelEx24.Controls.Add(Me.LabelX68)
        Me.PanelEx24.Controls.Add(Me.LabelX70)
        Me.PanelEx24.Controls.Add(Me.LabelX67)
        Me.PanelEx24.Controls.Add(Me.chk마비_하지)
        Me.PanelEx24.Controls.Add(Me.chk마비_상지)
        Me.PanelEx24.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx24.Location = New System.Drawing.Point(95, 250)
        Me.PanelEx24.Name = "PanelEx24"
        Me.PanelEx24.Size = New System.Drawing.Size(354, 46)
        Me.PanelEx24.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx24.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx24.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx24.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx24.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx24.Style.GradientAngle = 90
        Me.PanelEx24.TabIndex = 612
        '
        'opt마비_유
        '
        Me.opt마비_유.AutoSize = True
        '
        '
        '
        Me.opt마비_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt마비_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt마비_유.Location = New System.Drawing.Point(50, 2)
        Me.opt마비_유.Name = "opt마비_유"
        Me.opt마비_유.Size = New System.Drawing.Size(39, 18)
        Me.opt마비_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt마비_유.TabIndex = 614
        Me.opt마비_유.Text = "유"
        '
        'opt마비_무
        '
        Me.opt마비_무.AutoSize = True
        '
        '
        '
        Me.opt마비_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt마비_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt마비_무.Location = New System.Drawing.Point(3, 3)
        Me.opt마비_무.Name = "opt마비_무"
        Me.opt마비_무.Size = New System.Drawing.Size(39, 18)
        Me.opt마비_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt마비_무.TabIndex = 613
        Me.opt마비_무.Text = "무"
        '
        'LabelX73
        '
        Me.LabelX73.AutoSize = True
        '
        '
        '
        Me.LabelX73.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX73.FontBold = True
        Me.LabelX73.ForeColor = System.Drawing.Color.Black
        Me.LabelX73.Location = New System.Drawing.Point(325, 25)
        Me.LabelX73.Name = "LabelX73"
        Me.LabelX73.Size = New System.Drawing.Size(13, 16)
        Me.LabelX73.SymbolSize = 10.0!
        Me.LabelX73.TabIndex = 65
        Me.LabelX73.Text = "]"
        '
        'LabelX66
        '
        Me.LabelX66.AutoSize = True
        '
        '
        '
        Me.LabelX66.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX66.FontBold = True
        Me.LabelX66.ForeColor = System.Drawing.Color.Black
        Me.LabelX66.Location = New System.Drawing.Point(325, 4)
        Me.LabelX66.Name = "LabelX66"
        Me.LabelX66.Size = New System.Drawing.Size(13, 16)
        Me.LabelX66.SymbolSize = 10.0!
        Me.LabelX66.TabIndex = 65
        Me.LabelX66.Text = "]"
        '
        'chk마비_하지_우
        '
        Me.chk마비_하지_우.AutoSize = True
        '
        '
        '
        Me.chk마비_하지_우.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_하지_우.Location = New System.Drawing.Point(258, 22)
        Me.chk마비_하지_우.Name = "chk마비_하지_우"
        Me.chk마비_하지_우.Size = New System.Drawing.Size(39, 18)
        Me.chk마비_하지_우.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_하지_우.TabIndex = 620
        Me.chk마비_하지_우.Text = "우"
        '
        'chk마비_상지_우
        '
        Me.chk마비_상지_우.AutoSize = True
        '
        '
        '
        Me.chk마비_상지_우.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_상지_우.Location = New System.Drawing.Point(258, 1)
        Me.chk마비_상지_우.Name = "chk마비_상지_우"
        Me.chk마비_상지_우.Size = New System.Drawing.Size(39, 18)
        Me.chk마비_상지_우.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_상지_우.TabIndex = 617
        Me.chk마비_상지_우.Text = "우"
        '
        'chk마비_하지_좌
        '
        Me.chk마비_하지_좌.AutoSize = True
        '
        '
        '
        Me.chk마비_하지_좌.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_하지_좌.Location = New System.Drawing.Point(199, 22)
        Me.chk마비_하지_좌.Name = "chk마비_하지_좌"
        Me.chk마비_하지_좌.Size = New System.Drawing.Size(39, 18)
        Me.chk마비_하지_좌.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_하지_좌.TabIndex = 619
        Me.chk마비_하지_좌.Text = "좌"
        '
        'chk마비_상지_좌
        '
        Me.chk마비_상지_좌.AutoSize = True
        '
        '
        '
        Me.chk마비_상지_좌.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_상지_좌.Location = New System.Drawing.Point(199, 1)
        Me.chk마비_상지_좌.Name = "chk마비_상지_좌"
        Me.chk마비_상지_좌.Size = New System.Drawing.Size(39, 18)
        Me.chk마비_상지_좌.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_상지_좌.TabIndex = 616
        Me.chk마비_상지_좌.Text = "좌"
        '
        'LabelX72
        '
        Me.LabelX72.AutoSize = True
        '
        '
        '
        Me.LabelX72.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX72.FontBold = True
        Me.LabelX72.ForeColor = System.Drawing.Color.Black
        Me.LabelX72.Location = New System.Drawing.Point(302, 24)
        Me.LabelX72.Name = "LabelX72"
        Me.LabelX72.Size = New System.Drawing.Size(11, 16)
        Me.LabelX72.SymbolSize = 10.0!
        Me.LabelX72.TabIndex = 65
        Me.LabelX72.Text = ")"
        '
        'LabelX69
        '
        Me.LabelX69.AutoSize = True
        '
        '
        '
        Me.LabelX69.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX69.FontBold = True
        Me.LabelX69.ForeColor = System.Drawing.Color.Black
        Me.LabelX69.Location = New System.Drawing.Point(302, 3)
        Me.LabelX69.Name = "LabelX69"
        Me.LabelX69.Size = New System.Drawing.Size(11, 16)
        Me.LabelX69.SymbolSize = 10.0!
        Me.LabelX69.TabIndex = 65
        Me.LabelX69.Text = ")"
        '
        'LabelX71
        '
        Me.LabelX71.AutoSize = True
        '
        '
        '
        Me.LabelX71.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX71.FontBold = True
        Me.LabelX71.ForeColor = System.Drawing.Color.Black
        Me.LabelX71.Location = New System.Drawing.Point(176, 24)
        Me.LabelX71.Name = "LabelX71"
        Me.LabelX71.Size = New System.Drawing.Size(11, 16)
        Me.LabelX71.SymbolSize = 10.0!
        Me.LabelX71.TabIndex = 65
        Me.LabelX71.Text = "("
        '
        'LabelX68
        '
        Me.LabelX68.AutoSize = True
        '
        '
        '
        Me.LabelX68.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX68.FontBold = True
        Me.LabelX68.ForeColor = System.Drawing.Color.Black
        Me.LabelX68.Location = New System.Drawing.Point(176, 3)
        Me.LabelX68.Name = "LabelX68"
        Me.LabelX68.Size = New System.Drawing.Size(11, 16)
        Me.LabelX68.SymbolSize = 10.0!
        Me.LabelX68.TabIndex = 65
        Me.LabelX68.Text = "("
        '
        'LabelX70
        '
        Me.LabelX70.AutoSize = True
        '
        '
        '
        Me.LabelX70.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX70.FontBold = True
        Me.LabelX70.ForeColor = System.Drawing.Color.Black
        Me.LabelX70.Location = New System.Drawing.Point(98, 24)
        Me.LabelX70.Name = "LabelX70"
        Me.LabelX70.Size = New System.Drawing.Size(21, 16)
        Me.LabelX70.SymbolSize = 10.0!
        Me.LabelX70.TabIndex = 65
        Me.LabelX70.Text = "[ "
        '
        'LabelX67
        '
        Me.LabelX67.AutoSize = True
        '
        '
        '
        Me.LabelX67.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX67.FontBold = True
        Me.LabelX67.ForeColor = System.Drawing.Color.Black
        Me.LabelX67.Location = New System.Drawing.Point(98, 3)
        Me.LabelX67.Name = "LabelX67"
        Me.LabelX67.Size = New System.Drawing.Size(21, 16)
        Me.LabelX67.SymbolSize = 10.0!
        Me.LabelX67.TabIndex = 65
        Me.LabelX67.Text = "[ "
        '
        'chk마비_하지
        '
        Me.chk마비_하지.AutoSize = True
        '
        '
        '
        Me.chk마비_하지.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_하지.Location = New System.Drawing.Point(121, 22)
        Me.chk마비_하지.Name = "chk마비_하지"
        Me.chk마비_하지.Size = New System.Drawing.Size(51, 18)
        Me.chk마비_하지.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_하지.TabIndex = 618
        Me.chk마비_하지.Text = "하지"
        '
        'chk마비_상지
        '
        Me.chk마비_상지.AutoSize = True
        '
        '
        '
        Me.chk마비_상지.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk마비_상지.Location = New System.Drawing.Point(121, 1)
        Me.chk마비_상지.Name = "chk마비_상지"
        Me.chk마비_상지.Size = New System.Drawing.Size(51, 18)
        Me.chk마비_상지.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk마비_상지.TabIndex = 615
        Me.chk마비_상지.Text = "상지"
        '
        'LabelX65
        '
        Me.LabelX65.AutoSize = True
        '
        '
        '
        Me.LabelX65.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX65.FontBold = True
        Me.LabelX65.ForeColor = System.Drawing.Color.Black
        Me.LabelX65.Location = New System.Drawing.Point(0, 258)
        Me.LabelX65.Name = "LabelX65"
        Me.LabelX65.Size = New System.Drawing.Size(92, 18)
        Me.LabelX65.Symbol = ChrW(&HF0DA)
        Me.LabelX65.SymbolSize = 10.0!
        Me.LabelX65.TabIndex = 65
        Me.LabelX65.Text = "마비및쇠약"
        '
        'PanelEx26
        '
        Me.PanelEx26.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx26.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx26.Controls.Add(Me.LabelX82)
        Me.PanelEx26.Controls.Add(Me.txt안전)
        Me.PanelEx26.Controls.Add(Me.LabelX83)
        Me.PanelEx26.Controls.Add(Me.opt안전_유)
        Me.PanelEx26.Controls.Add(Me.opt안전_무)
        Me.PanelEx26.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx26.Location = New System.Drawing.Point(95, 488)
        Me.PanelEx26.Name = "PanelEx26"
        Me.PanelEx26.Size = New System.Drawing.Size(354, 23)
        Me.PanelEx26.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx26.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx26.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx26.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx26.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx26.Style.GradientAngle = 90
        Me.PanelEx26.TabIndex = 636
        '
        'LabelX82
        '
        Me.LabelX82.AutoSize = True
        '
        '
        '
        Me.LabelX82.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX82.FontBold = True
        Me.LabelX82.ForeColor = System.Drawing.Color.Black
        Me.LabelX82.Location = New System.Drawing.Point(337, 3)
        Me.LabelX82.Name = "LabelX82"
        Me.LabelX82.Size = New System.Drawing.Size(13, 16)
        Me.LabelX82.SymbolSize = 10.0!
        Me.LabelX82.TabIndex = 66
        Me.LabelX82.Text = "]"
        '
        'txt안전
        '
        '
        '
        '
        Me.txt안전.Border.Class = "TextBoxBorder"
        Me.txt안전.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt안전.Location = New System.Drawing.Point(110, 1)
        Me.txt안전.Name = "txt안전"
        Me.txt안전.PreventEnterBeep = True
        Me.txt안전.Size = New System.Drawing.Size(226, 21)
        Me.txt안전.TabIndex = 639
        '
        'LabelX83
        '
        Me.LabelX83.AutoSize = True
        '
        '
        '
        Me.LabelX83.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX83.FontBold = True
        Me.LabelX83.ForeColor = System.Drawing.Color.Black
        Me.LabelX83.Location = New System.Drawing.Point(93, 3)
        Me.LabelX83.Name = "LabelX83"
        Me.LabelX83.Size = New System.Drawing.Size(21, 16)
        Me.LabelX83.SymbolSize = 10.0!
        Me.LabelX83.TabIndex = 67
        Me.LabelX83.Text = "[ "
        '
        'opt안전_유
        '
        Me.opt안전_유.AutoSize = True
        '
        '
        '
        Me.opt안전_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt안전_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt안전_유.Location = New System.Drawing.Point(50, 1)
        Me.opt안전_유.Name = "opt안전_유"
        Me.opt안전_유.Size = New System.Drawing.Size(39, 18)
        Me.opt안전_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt안전_유.TabIndex = 638
        Me.opt안전_유.Text = "유"
        '
        'opt안전_무
        '
        Me.opt안전_무.AutoSize = True
        '
        '
        '
        Me.opt안전_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt안전_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt안전_무.Location = New System.Drawing.Point(3, 1)
        Me.opt안전_무.Name = "opt안전_무"
        Me.opt안전_무.Size = New System.Drawing.Size(39, 18)
        Me.opt안전_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt안전_무.TabIndex = 637
        Me.opt안전_무.Text = "무"
        '
        'PanelEx20
        '
        Me.PanelEx20.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx20.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx20.Controls.Add(Me.LabelX58)
        Me.PanelEx20.Controls.Add(Me.txt욕창_크기)
        Me.PanelEx20.Controls.Add(Me.txt욕창_부위)
        Me.PanelEx20.Controls.Add(Me.LabelX59)
        Me.PanelEx20.Controls.Add(Me.opt욕창_유)
        Me.PanelEx20.Controls.Add(Me.LabelX80)
        Me.PanelEx20.Controls.Add(Me.opt욕창_무)
        Me.PanelEx20.Controls.Add(Me.LabelX79)
        Me.PanelEx20.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx20.Location = New System.Drawing.Point(95, 440)
        Me.PanelEx20.Name = "PanelEx20"
        Me.PanelEx20.Size = New System.Drawing.Size(354, 46)
        Me.PanelEx20.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx20.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx20.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx20.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx20.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx20.Style.GradientAngle = 90
        Me.PanelEx20.TabIndex = 631
        '
        'LabelX58
        '
        Me.LabelX58.AutoSize = True
        '
        '
        '
        Me.LabelX58.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX58.FontBold = True
        Me.LabelX58.ForeColor = System.Drawing.Color.Black
        Me.LabelX58.Location = New System.Drawing.Point(337, 25)
        Me.LabelX58.Name = "LabelX58"
        Me.LabelX58.Size = New System.Drawing.Size(13, 16)
        Me.LabelX58.SymbolSize = 10.0!
        Me.LabelX58.TabIndex = 66
        Me.LabelX58.Text = "]"
        '
        'txt욕창_크기
        '
        '
        '
        '
        Me.txt욕창_크기.Border.Class = "TextBoxBorder"
        Me.txt욕창_크기.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt욕창_크기.Location = New System.Drawing.Point(157, 23)
        Me.txt욕창_크기.Name = "txt욕창_크기"
        Me.txt욕창_크기.PreventEnterBeep = True
        Me.txt욕창_크기.Size = New System.Drawing.Size(179, 21)
        Me.txt욕창_크기.TabIndex = 635
        '
        'txt욕창_부위
        '
        '
        '
        '
        Me.txt욕창_부위.Border.Class = "TextBoxBorder"
        Me.txt욕창_부위.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt욕창_부위.Location = New System.Drawing.Point(157, 1)
        Me.txt욕창_부위.Name = "txt욕창_부위"
        Me.txt욕창_부위.PreventEnterBeep = True
        Me.txt욕창_부위.Size = New System.Drawing.Size(179, 21)
        Me.txt욕창_부위.TabIndex = 634
        '
        'LabelX59
        '
        Me.LabelX59.AutoSize = True
        '
        '
        '
        Me.LabelX59.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX59.FontBold = True
        Me.LabelX59.ForeColor = System.Drawing.Color.Black
        Me.LabelX59.Location = New System.Drawing.Point(93, 3)
        Me.LabelX59.Name = "LabelX59"
        Me.LabelX59.Size = New System.Drawing.Size(21, 16)
        Me.LabelX59.SymbolSize = 10.0!
        Me.LabelX59.TabIndex = 67
        Me.LabelX59.Text = "[ "
        '
        'opt욕창_유
        '
        Me.opt욕창_유.AutoSize = True
        '
        '
        '
        Me.opt욕창_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt욕창_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt욕창_유.Location = New System.Drawing.Point(50, 1)
        Me.opt욕창_유.Name = "opt욕창_유"
        Me.opt욕창_유.Size = New System.Drawing.Size(39, 18)
        Me.opt욕창_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt욕창_유.TabIndex = 633
        Me.opt욕창_유.Text = "유"
        '
        'LabelX80
        '
        Me.LabelX80.AutoSize = True
        '
        '
        '
        Me.LabelX80.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX80.FontBold = True
        Me.LabelX80.ForeColor = System.Drawing.Color.Black
        Me.LabelX80.Location = New System.Drawing.Point(115, 25)
        Me.LabelX80.Name = "LabelX80"
        Me.LabelX80.Size = New System.Drawing.Size(36, 18)
        Me.LabelX80.SymbolSize = 10.0!
        Me.LabelX80.TabIndex = 65
        Me.LabelX80.Text = "크기:"
        '
        'opt욕창_무
        '
        Me.opt욕창_무.AutoSize = True
        '
        '
        '
        Me.opt욕창_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt욕창_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt욕창_무.Location = New System.Drawing.Point(3, 1)
        Me.opt욕창_무.Name = "opt욕창_무"
        Me.opt욕창_무.Size = New System.Drawing.Size(39, 18)
        Me.opt욕창_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt욕창_무.TabIndex = 632
        Me.opt욕창_무.Text = "무"
        '
        'LabelX79
        '
        Me.LabelX79.AutoSize = True
        '
        '
        '
        Me.LabelX79.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX79.FontBold = True
        Me.LabelX79.ForeColor = System.Drawing.Color.Black
        Me.LabelX79.Location = New System.Drawing.Point(115, 3)
        Me.LabelX79.Name = "LabelX79"
        Me.LabelX79.Size = New System.Drawing.Size(36, 18)
        Me.LabelX79.SymbolSize = 10.0!
        Me.LabelX79.TabIndex = 65
        Me.LabelX79.Text = "부위:"
        '
        'LabelX81
        '
        Me.LabelX81.AutoSize = True
        '
        '
        '
        Me.LabelX81.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX81.FontBold = True
        Me.LabelX81.ForeColor = System.Drawing.Color.Black
        Me.LabelX81.Location = New System.Drawing.Point(0, 489)
        Me.LabelX81.Name = "LabelX81"
        Me.LabelX81.Size = New System.Drawing.Size(79, 18)
        Me.LabelX81.Symbol = ChrW(&HF0DA)
        Me.LabelX81.SymbolSize = 10.0!
        Me.LabelX81.TabIndex = 65
        Me.LabelX81.Text = "안전교육"
        '
        'PanelEx25
        '
        Me.PanelEx25.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx25.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx25.Controls.Add(Me.txt보조_기타)
        Me.PanelEx25.Controls.Add(Me.chk보조_기타)
        Me.PanelEx25.Controls.Add(Me.chk보조_지팡이)
        Me.PanelEx25.Controls.Add(Me.chk보조_의치)
        Me.PanelEx25.Controls.Add(Me.chk보조_보청기)
        Me.PanelEx25.Controls.Add(Me.LabelX77)
        Me.PanelEx25.Controls.Add(Me.LabelX78)
        Me.PanelEx25.Controls.Add(Me.opt보조_유)
        Me.PanelEx25.Controls.Add(Me.opt보조_무)
        Me.PanelEx25.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx25.Location = New System.Drawing.Point(95, 392)
        Me.PanelEx25.Name = "PanelEx25"
        Me.PanelEx25.Size = New System.Drawing.Size(354, 46)
        Me.PanelEx25.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx25.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx25.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx25.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx25.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx25.Style.GradientAngle = 90
        Me.PanelEx25.TabIndex = 623
        '
        'txt보조_기타
        '
        '
        '
        '
        Me.txt보조_기타.Border.Class = "TextBoxBorder"
        Me.txt보조_기타.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt보조_기타.Location = New System.Drawing.Point(165, 20)
        Me.txt보조_기타.Name = "txt보조_기타"
        Me.txt보조_기타.PreventEnterBeep = True
        Me.txt보조_기타.Size = New System.Drawing.Size(171, 21)
        Me.txt보조_기타.TabIndex = 630
        '
        'chk보조_기타
        '
        Me.chk보조_기타.AutoSize = True
        '
        '
        '
        Me.chk보조_기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk보조_기타.Location = New System.Drawing.Point(110, 21)
        Me.chk보조_기타.Name = "chk보조_기타"
        Me.chk보조_기타.Size = New System.Drawing.Size(51, 18)
        Me.chk보조_기타.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk보조_기타.TabIndex = 629
        Me.chk보조_기타.Text = "기타"
        '
        'chk보조_지팡이
        '
        Me.chk보조_지팡이.AutoSize = True
        '
        '
        '
        Me.chk보조_지팡이.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk보조_지팡이.Location = New System.Drawing.Point(260, 1)
        Me.chk보조_지팡이.Name = "chk보조_지팡이"
        Me.chk보조_지팡이.Size = New System.Drawing.Size(64, 18)
        Me.chk보조_지팡이.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk보조_지팡이.TabIndex = 628
        Me.chk보조_지팡이.Text = "지팡이"
        '
        'chk보조_의치
        '
        Me.chk보조_의치.AutoSize = True
        '
        '
        '
        Me.chk보조_의치.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk보조_의치.Location = New System.Drawing.Point(192, 1)
        Me.chk보조_의치.Name = "chk보조_의치"
        Me.chk보조_의치.Size = New System.Drawing.Size(51, 18)
        Me.chk보조_의치.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk보조_의치.TabIndex = 627
        Me.chk보조_의치.Text = "의치"
        '
        'chk보조_보청기
        '
        Me.chk보조_보청기.AutoSize = True
        '
        '
        '
        Me.chk보조_보청기.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk보조_보청기.Location = New System.Drawing.Point(110, 1)
        Me.chk보조_보청기.Name = "chk보조_보청기"
        Me.chk보조_보청기.Size = New System.Drawing.Size(64, 18)
        Me.chk보조_보청기.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk보조_보청기.TabIndex = 626
        Me.chk보조_보청기.Text = "보청기"
        '
        'LabelX77
        '
        Me.LabelX77.AutoSize = True
        '
        '
        '
        Me.LabelX77.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX77.FontBold = True
        Me.LabelX77.ForeColor = System.Drawing.Color.Black
        Me.LabelX77.Location = New System.Drawing.Point(337, 25)
        Me.LabelX77.Name = "LabelX77"
        Me.LabelX77.Size = New System.Drawing.Size(13, 16)
        Me.LabelX77.SymbolSize = 10.0!
        Me.LabelX77.TabIndex = 66
        Me.LabelX77.Text = "]"
        '
        'LabelX78
        '
        Me.LabelX78.AutoSize = True
        '
        '
        '
        Me.LabelX78.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX78.FontBold = True
        Me.LabelX78.ForeColor = System.Drawing.Color.Black
        Me.LabelX78.Location = New System.Drawing.Point(93, 3)
        Me.LabelX78.Name = "LabelX78"
        Me.LabelX78.Size = New System.Drawing.Size(21, 16)
        Me.LabelX78.SymbolSize = 10.0!
        Me.LabelX78.TabIndex = 67
        Me.LabelX78.Text = "[ "
        '
        'opt보조_유
        '
        Me.opt보조_유.AutoSize = True
        '
        '
        '
        Me.opt보조_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt보조_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt보조_유.Location = New System.Drawing.Point(50, 1)
        Me.opt보조_유.Name = "opt보조_유"
        Me.opt보조_유.Size = New System.Drawing.Size(39, 18)
        Me.opt보조_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt보조_유.TabIndex = 625
        Me.opt보조_유.Text = "유"
        '
        'opt보조_무
        '
        Me.opt보조_무.AutoSize = True
        '
        '
        '
        Me.opt보조_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt보조_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt보조_무.Location = New System.Drawing.Point(3, 1)
        Me.opt보조_무.Name = "opt보조_무"
        Me.opt보조_무.Size = New System.Drawing.Size(39, 18)
        Me.opt보조_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt보조_무.TabIndex = 624
        Me.opt보조_무.Text = "무"
        '
        'LabelX57
        '
        Me.LabelX57.AutoSize = True
        '
        '
        '
        Me.LabelX57.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX57.FontBold = True
        Me.LabelX57.ForeColor = System.Drawing.Color.Black
        Me.LabelX57.Location = New System.Drawing.Point(0, 441)
        Me.LabelX57.Name = "LabelX57"
        Me.LabelX57.Size = New System.Drawing.Size(54, 18)
        Me.LabelX57.Symbol = ChrW(&HF0DA)
        Me.LabelX57.SymbolSize = 10.0!
        Me.LabelX57.TabIndex = 65
        Me.LabelX57.Text = "욕창"
        '
        'PanelEx23
        '
        Me.PanelEx23.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx23.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx23.Controls.Add(Me.txt호흡기)
        Me.PanelEx23.Controls.Add(Me.chk호흡기_기타)
        Me.PanelEx23.Controls.Add(Me.chk호흡기_가래)
        Me.PanelEx23.Controls.Add(Me.chk호흡기_기침)
        Me.PanelEx23.Controls.Add(Me.chk호흡기_청색증)
        Me.PanelEx23.Controls.Add(Me.chk호흡기_호흡장애)
        Me.PanelEx23.Controls.Add(Me.LabelX63)
        Me.PanelEx23.Controls.Add(Me.LabelX64)
        Me.PanelEx23.Controls.Add(Me.opt호흡기_유)
        Me.PanelEx23.Controls.Add(Me.opt호흡기_무)
        Me.PanelEx23.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx23.Location = New System.Drawing.Point(95, 203)
        Me.PanelEx23.Name = "PanelEx23"
        Me.PanelEx23.Size = New System.Drawing.Size(354, 46)
        Me.PanelEx23.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx23.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx23.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx23.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx23.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx23.Style.GradientAngle = 90
        Me.PanelEx23.TabIndex = 603
        '
        'txt호흡기
        '
        '
        '
        '
        Me.txt호흡기.Border.Class = "TextBoxBorder"
        Me.txt호흡기.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt호흡기.Location = New System.Drawing.Point(220, 20)
        Me.txt호흡기.Name = "txt호흡기"
        Me.txt호흡기.PreventEnterBeep = True
        Me.txt호흡기.Size = New System.Drawing.Size(116, 21)
        Me.txt호흡기.TabIndex = 611
        '
        'chk호흡기_기타
        '
        Me.chk호흡기_기타.AutoSize = True
        '
        '
        '
        Me.chk호흡기_기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk호흡기_기타.Location = New System.Drawing.Point(165, 21)
        Me.chk호흡기_기타.Name = "chk호흡기_기타"
        Me.chk호흡기_기타.Size = New System.Drawing.Size(51, 18)
        Me.chk호흡기_기타.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk호흡기_기타.TabIndex = 610
        Me.chk호흡기_기타.Text = "기타"
        '
        'chk호흡기_가래
        '
        Me.chk호흡기_가래.AutoSize = True
        '
        '
        '
        Me.chk호흡기_가래.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk호흡기_가래.Location = New System.Drawing.Point(110, 22)
        Me.chk호흡기_가래.Name = "chk호흡기_가래"
        Me.chk호흡기_가래.Size = New System.Drawing.Size(51, 18)
        Me.chk호흡기_가래.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk호흡기_가래.TabIndex = 609
        Me.chk호흡기_가래.Text = "가래"
        '
        'chk호흡기_기침
        '
        Me.chk호흡기_기침.AutoSize = True
        '
        '
        '
        Me.chk호흡기_기침.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk호흡기_기침.Location = New System.Drawing.Point(260, 1)
        Me.chk호흡기_기침.Name = "chk호흡기_기침"
        Me.chk호흡기_기침.Size = New System.Drawing.Size(51, 18)
        Me.chk호흡기_기침.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk호흡기_기침.TabIndex = 608
        Me.chk호흡기_기침.Text = "기침"
        '
        'chk호흡기_청색증
        '
        Me.chk호흡기_청색증.AutoSize = True
        '
        '
        '
        Me.chk호흡기_청색증.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk호흡기_청색증.Location = New System.Drawing.Point(192, 1)
        Me.chk호흡기_청색증.Name = "chk호흡기_청색증"
        Me.chk호흡기_청색증.Size = New System.Drawing.Size(64, 18)
        Me.chk호흡기_청색증.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk호흡기_청색증.TabIndex = 607
        Me.chk호흡기_청색증.Text = "청색증"
        '
        'chk호흡기_호흡장애
        '
        Me.chk호흡기_호흡장애.AutoSize = True
        '
        '
        '
        Me.chk호흡기_호흡장애.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk호흡기_호흡장애.Location = New System.Drawing.Point(110, 1)
        Me.chk호흡기_호흡장애.Name = "chk호흡기_호흡장애"
        Me.chk호흡기_호흡장애.Size = New System.Drawing.Size(76, 18)
        Me.chk호흡기_호흡장애.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk호흡기_호흡장애.TabIndex = 606
        Me.chk호흡기_호흡장애.Text = "호흡장애"
        '
        'LabelX63
        '
        Me.LabelX63.AutoSize = True
        '
        '
        '
        Me.LabelX63.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX63.FontBold = True
        Me.LabelX63.ForeColor = System.Drawing.Color.Black
        Me.LabelX63.Location = New System.Drawing.Point(337, 25)
        Me.LabelX63.Name = "LabelX63"
        Me.LabelX63.Size = New System.Drawing.Size(13, 16)
        Me.LabelX63.SymbolSize = 10.0!
        Me.LabelX63.TabIndex = 66
        Me.LabelX63.Text = "]"
        '
        'LabelX64
        '
        Me.LabelX64.AutoSize = True
        '
        '
        '
        Me.LabelX64.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX64.FontBold = True
        Me.LabelX64.ForeColor = System.Drawing.Color.Black
        Me.LabelX64.Location = New System.Drawing.Point(93, 3)
        Me.LabelX64.Name = "LabelX64"
        Me.LabelX64.Size = New System.Drawing.Size(21, 16)
        Me.LabelX64.SymbolSize = 10.0!
        Me.LabelX64.TabIndex = 67
        Me.LabelX64.Text = "[ "
        '
        'opt호흡기_유
        '
        Me.opt호흡기_유.AutoSize = True
        '
        '
        '
        Me.opt호흡기_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt호흡기_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt호흡기_유.Location = New System.Drawing.Point(50, 1)
        Me.opt호흡기_유.Name = "opt호흡기_유"
        Me.opt호흡기_유.Size = New System.Drawing.Size(39, 18)
        Me.opt호흡기_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt호흡기_유.TabIndex = 605
        Me.opt호흡기_유.Text = "유"
        '
        'opt호흡기_무
        '
        Me.opt호흡기_무.AutoSize = True
        '
        '
        '
        Me.opt호흡기_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt호흡기_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt호흡기_무.Location = New System.Drawing.Point(3, 1)
        Me.opt호흡기_무.Name = "opt호흡기_무"
        Me.opt호흡기_무.Size = New System.Drawing.Size(39, 18)
        Me.opt호흡기_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt호흡기_무.TabIndex = 604
        Me.opt호흡기_무.Text = "무"
        '
        'LabelX76
        '
        Me.LabelX76.AutoSize = True
        '
        '
        '
        Me.LabelX76.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX76.FontBold = True
        Me.LabelX76.ForeColor = System.Drawing.Color.Black
        Me.LabelX76.Location = New System.Drawing.Point(0, 393)
        Me.LabelX76.Name = "LabelX76"
        Me.LabelX76.Size = New System.Drawing.Size(79, 18)
        Me.LabelX76.Symbol = ChrW(&HF0DA)
        Me.LabelX76.SymbolSize = 10.0!
        Me.LabelX76.TabIndex = 65
        Me.LabelX76.Text = "보조기구"
        '
        'PanelEx22
        '
        Me.PanelEx22.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx22.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx22.Controls.Add(Me.txt소화기_기타)
        Me.PanelEx22.Controls.Add(Me.chk소화기_기타)
        Me.PanelEx22.Controls.Add(Me.chk소화기_인공장루)
        Me.PanelEx22.Controls.Add(Me.chk소화기_소화장애)
        Me.PanelEx22.Controls.Add(Me.chk소화기_복부팽만)
        Me.PanelEx22.Controls.Add(Me.chk소화기_토혈)
        Me.PanelEx22.Controls.Add(Me.chk소화기_구토)
        Me.PanelEx22.Controls.Add(Me.chk소화기_오심)
        Me.PanelEx22.Controls.Add(Me.chk소화기_연하장애)
        Me.PanelEx22.Controls.Add(Me.LabelX60)
        Me.PanelEx22.Controls.Add(Me.LabelX61)
        Me.PanelEx22.Controls.Add(Me.opt소화기_유)
        Me.PanelEx22.Controls.Add(Me.opt소화기_무)
        Me.PanelEx22.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx22.Location = New System.Drawing.Point(95, 133)
        Me.PanelEx22.Name = "PanelEx22"
        Me.PanelEx22.Size = New System.Drawing.Size(354, 69)
        Me.PanelEx22.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx22.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx22.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx22.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx22.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx22.Style.GradientAngle = 90
        Me.PanelEx22.TabIndex = 591
        '
        'txt소화기_기타
        '
        '
        '
        '
        Me.txt소화기_기타.Border.Class = "TextBoxBorder"
        Me.txt소화기_기타.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt소화기_기타.Location = New System.Drawing.Point(165, 42)
        Me.txt소화기_기타.Name = "txt소화기_기타"
        Me.txt소화기_기타.PreventEnterBeep = True
        Me.txt소화기_기타.Size = New System.Drawing.Size(171, 21)
        Me.txt소화기_기타.TabIndex = 602
        '
        'chk소화기_기타
        '
        Me.chk소화기_기타.AutoSize = True
        '
        '
        '
        Me.chk소화기_기타.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_기타.Location = New System.Drawing.Point(110, 43)
        Me.chk소화기_기타.Name = "chk소화기_기타"
        Me.chk소화기_기타.Size = New System.Drawing.Size(51, 18)
        Me.chk소화기_기타.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_기타.TabIndex = 601
        Me.chk소화기_기타.Text = "기타"
        '
        'chk소화기_인공장루
        '
        Me.chk소화기_인공장루.AutoSize = True
        '
        '
        '
        Me.chk소화기_인공장루.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_인공장루.Location = New System.Drawing.Point(267, 22)
        Me.chk소화기_인공장루.Name = "chk소화기_인공장루"
        Me.chk소화기_인공장루.Size = New System.Drawing.Size(76, 18)
        Me.chk소화기_인공장루.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_인공장루.TabIndex = 600
        Me.chk소화기_인공장루.Text = "인공장루"
        '
        'chk소화기_소화장애
        '
        Me.chk소화기_소화장애.AutoSize = True
        '
        '
        '
        Me.chk소화기_소화장애.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_소화장애.Location = New System.Drawing.Point(192, 22)
        Me.chk소화기_소화장애.Name = "chk소화기_소화장애"
        Me.chk소화기_소화장애.Size = New System.Drawing.Size(76, 18)
        Me.chk소화기_소화장애.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_소화장애.TabIndex = 599
        Me.chk소화기_소화장애.Text = "소화장애"
        '
        'chk소화기_복부팽만
        '
        Me.chk소화기_복부팽만.AutoSize = True
        '
        '
        '
        Me.chk소화기_복부팽만.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_복부팽만.Location = New System.Drawing.Point(110, 22)
        Me.chk소화기_복부팽만.Name = "chk소화기_복부팽만"
        Me.chk소화기_복부팽만.Size = New System.Drawing.Size(76, 18)
        Me.chk소화기_복부팽만.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_복부팽만.TabIndex = 598
        Me.chk소화기_복부팽만.Text = "복부팽만"
        '
        'chk소화기_토혈
        '
        Me.chk소화기_토혈.AutoSize = True
        '
        '
        '
        Me.chk소화기_토혈.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_토혈.Location = New System.Drawing.Point(297, 1)
        Me.chk소화기_토혈.Name = "chk소화기_토혈"
        Me.chk소화기_토혈.Size = New System.Drawing.Size(51, 18)
        Me.chk소화기_토혈.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_토혈.TabIndex = 597
        Me.chk소화기_토혈.Text = "토혈"
        '
        'chk소화기_구토
        '
        Me.chk소화기_구토.AutoSize = True
        '
        '
        '
        Me.chk소화기_구토.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_구토.Location = New System.Drawing.Point(249, 1)
        Me.chk소화기_구토.Name = "chk소화기_구토"
        Me.chk소화기_구토.Size = New System.Drawing.Size(51, 18)
        Me.chk소화기_구토.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_구토.TabIndex = 596
        Me.chk소화기_구토.Text = "구토"
        '
        'chk소화기_오심
        '
        Me.chk소화기_오심.AutoSize = True
        '
        '
        '
        Me.chk소화기_오심.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_오심.Location = New System.Drawing.Point(192, 1)
        Me.chk소화기_오심.Name = "chk소화기_오심"
        Me.chk소화기_오심.Size = New System.Drawing.Size(51, 18)
        Me.chk소화기_오심.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_오심.TabIndex = 595
        Me.chk소화기_오심.Text = "오심"
        '
        'chk소화기_연하장애
        '
        Me.chk소화기_연하장애.AutoSize = True
        '
        '
        '
        Me.chk소화기_연하장애.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk소화기_연하장애.Location = New System.Drawing.Point(110, 1)
        Me.chk소화기_연하장애.Name = "chk소화기_연하장애"
        Me.chk소화기_연하장애.Size = New System.Drawing.Size(76, 18)
        Me.chk소화기_연하장애.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk소화기_연하장애.TabIndex = 594
        Me.chk소화기_연하장애.Text = "연하장애"
        '
        'LabelX60
        '
        Me.LabelX60.AutoSize = True
        '
        '
        '
        Me.LabelX60.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX60.FontBold = True
        Me.LabelX60.ForeColor = System.Drawing.Color.Black
        Me.LabelX60.Location = New System.Drawing.Point(337, 43)
        Me.LabelX60.Name = "LabelX60"
        Me.LabelX60.Size = New System.Drawing.Size(13, 16)
        Me.LabelX60.SymbolSize = 10.0!
        Me.LabelX60.TabIndex = 66
        Me.LabelX60.Text = "]"
        '
        'LabelX61
        '
        Me.LabelX61.AutoSize = True
        '
        '
        '
        Me.LabelX61.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX61.FontBold = True
        Me.LabelX61.ForeColor = System.Drawing.Color.Black
        Me.LabelX61.Location = New System.Drawing.Point(93, 3)
        Me.LabelX61.Name = "LabelX61"
        Me.LabelX61.Size = New System.Drawing.Size(21, 16)
        Me.LabelX61.SymbolSize = 10.0!
        Me.LabelX61.TabIndex = 67
        Me.LabelX61.Text = "[ "
        '
        'opt소화기_유
        '
        Me.opt소화기_유.AutoSize = True
        '
        '
        '
        Me.opt소화기_유.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt소화기_유.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt소화기_유.Location = New System.Drawing.Point(50, 1)
        Me.opt소화기_유.Name = "opt소화기_유"
        Me.opt소화기_유.Size = New System.Drawing.Size(39, 18)
        Me.opt소화기_유.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt소화기_유.TabIndex = 593
        Me.opt소화기_유.Text = "유"
        '
        'opt소화기_무
        '
        Me.opt소화기_무.AutoSize = True
        '
        '
        '
        Me.opt소화기_무.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.opt소화기_무.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.opt소화기_무.Location = New System.Drawing.Point(3, 1)
        Me.opt소화기_무.Name = "opt소화기_무"
        Me.opt소화기_무.Size = New System.Drawing.Size(39, 18)
        Me.opt소화기_무.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.opt소화기_무.TabIndex = 592
        Me.opt소화기_무.Text = "무"
        '
        'LabelX62
        '
        Me.LabelX62.AutoSize = True
        '
        '
        '
        Me.LabelX62.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
    End Sub

End Class
