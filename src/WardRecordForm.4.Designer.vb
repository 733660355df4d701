Partial Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WardRecordForm))
        Me.LabelX75.Size = New System.Drawing.Size(63, 23)
        Me.LabelX75.SymbolSize = 10.0!
        Me.LabelX75.TabIndex = 66
        Me.LabelX75.Text = "7) 망상"
        '
        'LabelX61
        '
        Me.LabelX61.AutoSize = True
        '
        '
        '
        Me.LabelX61.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX61.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX61.FontBold = True
        Me.LabelX61.ForeColor = System.Drawing.Color.Black
        Me.LabelX61.Location = New System.Drawing.Point(101, 106)
        Me.LabelX61.Name = "LabelX61"
        Me.LabelX61.Size = New System.Drawing.Size(63, 23)
        Me.LabelX61.SymbolSize = 10.0!
        Me.LabelX61.TabIndex = 66
        Me.LabelX61.Text = "2) 행동"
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
        Me.LabelX74.Location = New System.Drawing.Point(476, 45)
        Me.LabelX74.Name = "LabelX74"
        Me.LabelX74.Size = New System.Drawing.Size(54, 18)
        Me.LabelX74.Symbol = ChrW(&HF0DA)
        Me.LabelX74.SymbolSize = 10.0!
        Me.LabelX74.TabIndex = 65
        Me.LabelX74.Text = "상태"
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
        Me.LabelX59.Location = New System.Drawing.Point(121, 45)
        Me.LabelX59.Name = "LabelX59"
        Me.LabelX59.Size = New System.Drawing.Size(54, 18)
        Me.LabelX59.Symbol = ChrW(&HF0DA)
        Me.LabelX59.SymbolSize = 10.0!
        Me.LabelX59.TabIndex = 65
        Me.LabelX59.Text = "상태"
        '
        'LabelX73
        '
        Me.LabelX73.AutoSize = True
        '
        '
        '
        Me.LabelX73.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX73.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX73.FontBold = True
        Me.LabelX73.ForeColor = System.Drawing.Color.Black
        Me.LabelX73.Location = New System.Drawing.Point(456, 20)
        Me.LabelX73.Name = "LabelX73"
        Me.LabelX73.Size = New System.Drawing.Size(146, 23)
        Me.LabelX73.SymbolSize = 10.0!
        Me.LabelX73.TabIndex = 66
        Me.LabelX73.Text = "6) 언어적의사소통"
        '
        'LabelX60
        '
        Me.LabelX60.AutoSize = True
        '
        '
        '
        Me.LabelX60.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX60.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX60.FontBold = True
        Me.LabelX60.ForeColor = System.Drawing.Color.Black
        Me.LabelX60.Location = New System.Drawing.Point(101, 20)
        Me.LabelX60.Name = "LabelX60"
        Me.LabelX60.Size = New System.Drawing.Size(142, 23)
        Me.LabelX60.SymbolSize = 10.0!
        Me.LabelX60.TabIndex = 66
        Me.LabelX60.Text = "1) 외모(개인위생)"
        '
        'SuperTabItem3
        '
        Me.SuperTabItem3.AttachedControl = Me.SuperTabControlPanel3
        Me.SuperTabItem3.GlobalItem = False
        Me.SuperTabItem3.Name = "SuperTabItem3"
        Me.SuperTabItem3.Text = "( III ) 입원시일반적인사항"
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.PanelEx4)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 28)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(901, 865)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.SuperTabItem2
        '
        'PanelEx4
        '
        Me.PanelEx4.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx4.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx4.Controls.Add(Me.PanelEx7)
        Me.PanelEx4.Controls.Add(Me.PanelEx6)
        Me.PanelEx4.Controls.Add(Me.txt_EGigan)
        Me.PanelEx4.Controls.Add(Me.txt_SGigan)
        Me.PanelEx4.Controls.Add(Me.txt_FamilyRelation)
        Me.PanelEx4.Controls.Add(Me.txt_ForeCharacter)
        Me.PanelEx4.Controls.Add(Me.txt_Cause)
        Me.PanelEx4.Controls.Add(Me.txt_FamilyHis)
        Me.PanelEx4.Controls.Add(Me.txt_Diathesis)
        Me.PanelEx4.Controls.Add(Me.txt_YoCount)
        Me.PanelEx4.Controls.Add(Me.txt_Skmyung)
        Me.PanelEx4.Controls.Add(Me.txt_Yoyang)
        Me.PanelEx4.Controls.Add(Me.txt_InCount)
        Me.PanelEx4.Controls.Add(Me.txt_InHospital)
        Me.PanelEx4.Controls.Add(Me.txt_OutTreat)
        Me.PanelEx4.Controls.Add(Me.LabelX53)
        Me.PanelEx4.Controls.Add(Me.LabelX49)
        Me.PanelEx4.Controls.Add(Me.LabelX47)
        Me.PanelEx4.Controls.Add(Me.com_FamilyHis)
        Me.PanelEx4.Controls.Add(Me.LabelX52)
        Me.PanelEx4.Controls.Add(Me.LabelX48)
        Me.PanelEx4.Controls.Add(Me.LabelX46)
        Me.PanelEx4.Controls.Add(Me.LabelX45)
        Me.PanelEx4.Controls.Add(Me.LabelX44)
        Me.PanelEx4.Controls.Add(Me.LabelX42)
        Me.PanelEx4.Controls.Add(Me.LabelX51)
        Me.PanelEx4.Controls.Add(Me.LabelX50)
        Me.PanelEx4.Controls.Add(Me.LabelX43)
        Me.PanelEx4.Controls.Add(Me.LabelX41)
        Me.PanelEx4.Controls.Add(Me.LabelX37)
        Me.PanelEx4.Controls.Add(Me.LabelX57)
        Me.PanelEx4.Controls.Add(Me.LabelX38)
        Me.PanelEx4.Controls.Add(Me.LabelX56)
        Me.PanelEx4.Controls.Add(Me.LabelX55)
        Me.PanelEx4.Controls.Add(Me.LabelX54)
        Me.PanelEx4.Controls.Add(Me.LabelX40)
        Me.PanelEx4.Controls.Add(Me.LabelX39)
        Me.PanelEx4.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx4.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(901, 865)
        Me.PanelEx4.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx4.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx4.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx4.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx4.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx4.Style.GradientAngle = 90
        Me.PanelEx4.TabIndex = 4
        '
        'PanelEx7
        '
        Me.PanelEx7.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx7.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx7.Controls.Add(Me.rb_DiathesisYU)
        Me.PanelEx7.Controls.Add(Me.rb_DiathesisMU)
        Me.PanelEx7.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx7.Location = New System.Drawing.Point(278, 292)
        Me.PanelEx7.Name = "PanelEx7"
        Me.PanelEx7.Size = New System.Drawing.Size(91, 20)
        Me.PanelEx7.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx7.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx7.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx7.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx7.Style.GradientAngle = 90
        Me.PanelEx7.TabIndex = 71
        '
        'rb_DiathesisYU
        '
        Me.rb_DiathesisYU.AutoSize = True
        '
        '
        '
        Me.rb_DiathesisYU.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_DiathesisYU.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_DiathesisYU.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb_DiathesisYU.Location = New System.Drawing.Point(39, 0)
        Me.rb_DiathesisYU.Name = "rb_DiathesisYU"
        Me.rb_DiathesisYU.Size = New System.Drawing.Size(39, 18)
        Me.rb_DiathesisYU.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_DiathesisYU.TabIndex = 75
        Me.rb_DiathesisYU.Text = "유"
        '
        'rb_DiathesisMU
        '
        Me.rb_DiathesisMU.AutoSize = True
        '
        '
        '
        Me.rb_DiathesisMU.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_DiathesisMU.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_DiathesisMU.Dock = System.Windows.Forms.DockStyle.Left
        Me.rb_DiathesisMU.Location = New System.Drawing.Point(0, 0)
        Me.rb_DiathesisMU.Name = "rb_DiathesisMU"
        Me.rb_DiathesisMU.Size = New System.Drawing.Size(39, 18)
        Me.rb_DiathesisMU.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_DiathesisMU.TabIndex = 75
        Me.rb_DiathesisMU.Text = "무"
        '
        'PanelEx6
        '
        Me.PanelEx6.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx6.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx6.Controls.Add(Me.HSkYesCheck)
        Me.PanelEx6.Controls.Add(Me.HSkNoCheck)
        Me.PanelEx6.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx6.Location = New System.Drawing.Point(278, 268)
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(91, 20)
        Me.PanelEx6.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx6.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx6.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx6.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx6.Style.GradientAngle = 90
        Me.PanelEx6.TabIndex = 71
        '
        'HSkYesCheck
        '
        Me.HSkYesCheck.AutoSize = True
        '
        '
        '
        Me.HSkYesCheck.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HSkYesCheck.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.HSkYesCheck.Dock = System.Windows.Forms.DockStyle.Left
        Me.HSkYesCheck.Location = New System.Drawing.Point(39, 0)
        Me.HSkYesCheck.Name = "HSkYesCheck"
        Me.HSkYesCheck.Size = New System.Drawing.Size(39, 18)
        Me.HSkYesCheck.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HSkYesCheck.TabIndex = 75
        Me.HSkYesCheck.Text = "유"
        '
        'HSkNoCheck
        '
        Me.HSkNoCheck.AutoSize = True
        '
        '
        '
        Me.HSkNoCheck.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.HSkNoCheck.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.HSkNoCheck.Dock = System.Windows.Forms.DockStyle.Left
        Me.HSkNoCheck.Location = New System.Drawing.Point(0, 0)
        Me.HSkNoCheck.Name = "HSkNoCheck"
        Me.HSkNoCheck.Size = New System.Drawing.Size(39, 18)
        Me.HSkNoCheck.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.HSkNoCheck.TabIndex = 75
        Me.HSkNoCheck.Text = "무"
        '
        'txt_EGigan
        '
        '
        '
        '
        Me.txt_EGigan.BackgroundStyle.Class = "TextBoxBorder"
        Me.txt_EGigan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_EGigan.Location = New System.Drawing.Point(429, 157)
        Me.txt_EGigan.Mask = "9999-99-99"
        Me.txt_EGigan.Name = "txt_EGigan"
        Me.txt_EGigan.Size = New System.Drawing.Size(109, 20)
        Me.txt_EGigan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.txt_EGigan.TabIndex = 70
        Me.txt_EGigan.Text = ""
        Me.txt_EGigan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_SGigan
        '
        '
        '
        '
        Me.txt_SGigan.BackgroundStyle.Class = "TextBoxBorder"
        Me.txt_SGigan.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SGigan.Location = New System.Drawing.Point(310, 157)
        Me.txt_SGigan.Mask = "9999-99-99"
        Me.txt_SGigan.Name = "txt_SGigan"
        Me.txt_SGigan.Size = New System.Drawing.Size(109, 20)
        Me.txt_SGigan.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.txt_SGigan.TabIndex = 70
        Me.txt_SGigan.Text = ""
        Me.txt_SGigan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FamilyRelation
        '
        '
        '
        '
        Me.txt_FamilyRelation.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_FamilyRelation.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_FamilyRelation.Location = New System.Drawing.Point(164, 596)
        Me.txt_FamilyRelation.Name = "txt_FamilyRelation"
        Me.txt_FamilyRelation.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
    "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt_FamilyRelation.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_FamilyRelation.Size = New System.Drawing.Size(572, 87)
        Me.txt_FamilyRelation.TabIndex = 69
        '
        'txt_ForeCharacter
        '
        '
        '
        '
        Me.txt_ForeCharacter.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_ForeCharacter.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_ForeCharacter.Location = New System.Drawing.Point(164, 458)
        Me.txt_ForeCharacter.Name = "txt_ForeCharacter"
        Me.txt_ForeCharacter.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
    "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt_ForeCharacter.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_ForeCharacter.Size = New System.Drawing.Size(572, 87)
        Me.txt_ForeCharacter.TabIndex = 69
        '
        'txt_Cause
        '
        '
        '
        '
        Me.txt_Cause.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_Cause.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Cause.Location = New System.Drawing.Point(164, 42)
        Me.txt_Cause.Name = "txt_Cause"
        Me.txt_Cause.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharset1" & _
    "29 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.txt_Cause.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Cause.Size = New System.Drawing.Size(572, 82)
        Me.txt_Cause.TabIndex = 69
        '
        'txt_FamilyHis
        '
        '
        '
        '
        Me.txt_FamilyHis.Border.Class = "TextBoxBorder"
        Me.txt_FamilyHis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_FamilyHis.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_FamilyHis.Location = New System.Drawing.Point(275, 388)
        Me.txt_FamilyHis.Name = "txt_FamilyHis"
        Me.txt_FamilyHis.PreventEnterBeep = True
        Me.txt_FamilyHis.Size = New System.Drawing.Size(229, 21)
        Me.txt_FamilyHis.TabIndex = 68
        '
        'txt_Diathesis
        '
        '
        '
        '
        Me.txt_Diathesis.Border.Class = "TextBoxBorder"
        Me.txt_Diathesis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Diathesis.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Diathesis.Location = New System.Drawing.Point(436, 291)
        Me.txt_Diathesis.Name = "txt_Diathesis"
        Me.txt_Diathesis.PreventEnterBeep = True
        Me.txt_Diathesis.Size = New System.Drawing.Size(221, 21)
        Me.txt_Diathesis.TabIndex = 68
        '
        'txt_YoCount
        '
        '
        '
        '
        Me.txt_YoCount.Border.Class = "TextBoxBorder"
        Me.txt_YoCount.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_YoCount.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_YoCount.Location = New System.Drawing.Point(518, 229)
        Me.txt_YoCount.Name = "txt_YoCount"
        Me.txt_YoCount.PreventEnterBeep = True
        Me.txt_YoCount.Size = New System.Drawing.Size(49, 21)
        Me.txt_YoCount.TabIndex = 68
        '
        'txt_Skmyung
        '
        '
        '
        '
        Me.txt_Skmyung.Border.Class = "TextBoxBorder"
        Me.txt_Skmyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Skmyung.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Skmyung.Location = New System.Drawing.Point(436, 269)
        Me.txt_Skmyung.Name = "txt_Skmyung"
        Me.txt_Skmyung.PreventEnterBeep = True
        Me.txt_Skmyung.Size = New System.Drawing.Size(221, 21)
        Me.txt_Skmyung.TabIndex = 68
        '
        'txt_Yoyang
        '
        '
        '
        '
        Me.txt_Yoyang.Border.Class = "TextBoxBorder"
        Me.txt_Yoyang.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Yoyang.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_Yoyang.Location = New System.Drawing.Point(310, 229)
        Me.txt_Yoyang.Name = "txt_Yoyang"
        Me.txt_Yoyang.PreventEnterBeep = True
        Me.txt_Yoyang.Size = New System.Drawing.Size(158, 21)
        Me.txt_Yoyang.TabIndex = 68
        '
        'txt_InCount
        '
        '
        '
        '
        Me.txt_InCount.Border.Class = "TextBoxBorder"
        Me.txt_InCount.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_InCount.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_InCount.Location = New System.Drawing.Point(518, 207)
        Me.txt_InCount.Name = "txt_InCount"
        Me.txt_InCount.PreventEnterBeep = True
        Me.txt_InCount.Size = New System.Drawing.Size(49, 21)
        Me.txt_InCount.TabIndex = 68
        '
        'txt_InHospital
        '
        '
        '
        '
        Me.txt_InHospital.Border.Class = "TextBoxBorder"
        Me.txt_InHospital.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_InHospital.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_InHospital.Location = New System.Drawing.Point(310, 207)
        Me.txt_InHospital.Name = "txt_InHospital"
        Me.txt_InHospital.PreventEnterBeep = True
        Me.txt_InHospital.Size = New System.Drawing.Size(158, 21)
        Me.txt_InHospital.TabIndex = 68
        '
        'txt_OutTreat
        '
        '
        '
        '
        Me.txt_OutTreat.Border.Class = "TextBoxBorder"
        Me.txt_OutTreat.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_OutTreat.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_OutTreat.Location = New System.Drawing.Point(310, 178)
        Me.txt_OutTreat.Name = "txt_OutTreat"
        Me.txt_OutTreat.PreventEnterBeep = True
        Me.txt_OutTreat.Size = New System.Drawing.Size(327, 21)
        Me.txt_OutTreat.TabIndex = 68
        '
        'LabelX53
        '
        Me.LabelX53.AutoSize = True
        '
        '
        '
        Me.LabelX53.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX53.FontBold = True
        Me.LabelX53.ForeColor = System.Drawing.Color.Black
        Me.LabelX53.Location = New System.Drawing.Point(402, 298)
        Me.LabelX53.Name = "LabelX53"
        Me.LabelX53.Size = New System.Drawing.Size(31, 18)
        Me.LabelX53.SymbolSize = 10.0!
        Me.LabelX53.TabIndex = 64
        Me.LabelX53.Text = "체질"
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
        Me.LabelX49.Location = New System.Drawing.Point(570, 234)
        Me.LabelX49.Name = "LabelX49"
        Me.LabelX49.Size = New System.Drawing.Size(19, 18)
        Me.LabelX49.SymbolSize = 10.0!
        Me.LabelX49.TabIndex = 64
        Me.LabelX49.Text = "회"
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
        Me.LabelX47.Location = New System.Drawing.Point(484, 236)
        Me.LabelX47.Name = "LabelX47"
        Me.LabelX47.Size = New System.Drawing.Size(31, 18)
        Me.LabelX47.SymbolSize = 10.0!
        Me.LabelX47.TabIndex = 64
        Me.LabelX47.Text = "횟수"
        '
        'com_FamilyHis
        '
        Me.com_FamilyHis.DisplayMember = "Text"
        Me.com_FamilyHis.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_FamilyHis.DropDownHeight = 200
        Me.com_FamilyHis.DropDownWidth = 150
        Me.com_FamilyHis.FormattingEnabled = True
        Me.com_FamilyHis.IntegralHeight = False
        Me.com_FamilyHis.ItemHeight = 16
        Me.com_FamilyHis.Location = New System.Drawing.Point(370, 365)
        Me.com_FamilyHis.Name = "com_FamilyHis"
        Me.com_FamilyHis.Size = New System.Drawing.Size(134, 22)
        Me.com_FamilyHis.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_FamilyHis.TabIndex = 67
        '
        'LabelX52
        '
        Me.LabelX52.AutoSize = True
        '
        '
        '
        Me.LabelX52.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX52.FontBold = True
        Me.LabelX52.ForeColor = System.Drawing.Color.Black
        Me.LabelX52.Location = New System.Drawing.Point(402, 274)
        Me.LabelX52.Name = "LabelX52"
        Me.LabelX52.Size = New System.Drawing.Size(31, 18)
        Me.LabelX52.SymbolSize = 10.0!
        Me.LabelX52.TabIndex = 64
        Me.LabelX52.Text = "병명"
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
        Me.LabelX48.Location = New System.Drawing.Point(570, 210)
        Me.LabelX48.Name = "LabelX48"
        Me.LabelX48.Size = New System.Drawing.Size(19, 18)
        Me.LabelX48.SymbolSize = 10.0!
        Me.LabelX48.TabIndex = 64
        Me.LabelX48.Text = "회"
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
        Me.LabelX46.Location = New System.Drawing.Point(484, 212)
        Me.LabelX46.Name = "LabelX46"
        Me.LabelX46.Size = New System.Drawing.Size(31, 18)
        Me.LabelX46.SymbolSize = 10.0!
        Me.LabelX46.TabIndex = 64
        Me.LabelX46.Text = "횟수"
        '
        'LabelX45
        '
        Me.LabelX45.AutoSize = True
        '
        '
        '
        Me.LabelX45.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX45.FontBold = True
        Me.LabelX45.ForeColor = System.Drawing.Color.Black
        Me.LabelX45.Location = New System.Drawing.Point(247, 236)
        Me.LabelX45.Name = "LabelX45"
        Me.LabelX45.Size = New System.Drawing.Size(44, 18)
        Me.LabelX45.SymbolSize = 10.0!
        Me.LabelX45.TabIndex = 64
        Me.LabelX45.Text = "기도원"
        '
        'LabelX44
        '
        Me.LabelX44.AutoSize = True
        '
        '
        '
        Me.LabelX44.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX44.FontBold = True
        Me.LabelX44.ForeColor = System.Drawing.Color.Black
        Me.LabelX44.Location = New System.Drawing.Point(247, 212)
        Me.LabelX44.Name = "LabelX44"
        Me.LabelX44.Size = New System.Drawing.Size(31, 18)
        Me.LabelX44.SymbolSize = 10.0!
        Me.LabelX44.TabIndex = 64
        Me.LabelX44.Text = "병원"
        '
        'LabelX42
        '
        Me.LabelX42.AutoSize = True
        '
        '
        '
        Me.LabelX42.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX42.FontBold = True
        Me.LabelX42.ForeColor = System.Drawing.Color.Black
        Me.LabelX42.Location = New System.Drawing.Point(244, 185)
        Me.LabelX42.Name = "LabelX42"
        Me.LabelX42.Size = New System.Drawing.Size(56, 18)
        Me.LabelX42.SymbolSize = 10.0!
        Me.LabelX42.TabIndex = 64
        Me.LabelX42.Text = "치료내용"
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
        Me.LabelX51.Location = New System.Drawing.Point(159, 294)
        Me.LabelX51.Name = "LabelX51"
        Me.LabelX51.Size = New System.Drawing.Size(113, 18)
        Me.LabelX51.Symbol = ChrW(&HF0DA)
        Me.LabelX51.SymbolSize = 10.0!
        Me.LabelX51.TabIndex = 64
        Me.LabelX51.Text = "특이체질유무 :"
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
        Me.LabelX50.Location = New System.Drawing.Point(159, 270)
        Me.LabelX50.Name = "LabelX50"
        Me.LabelX50.Size = New System.Drawing.Size(113, 18)
        Me.LabelX50.Symbol = ChrW(&HF0DA)
        Me.LabelX50.SymbolSize = 10.0!
        Me.LabelX50.TabIndex = 64
        Me.LabelX50.Text = "과거병력유무 :"
        '
        'LabelX43
        '
        Me.LabelX43.AutoSize = True
        '
        '
        '
        Me.LabelX43.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX43.FontBold = True
        Me.LabelX43.ForeColor = System.Drawing.Color.Black
        Me.LabelX43.Location = New System.Drawing.Point(159, 210)
        Me.LabelX43.Name = "LabelX43"
        Me.LabelX43.Size = New System.Drawing.Size(88, 18)
        Me.LabelX43.Symbol = ChrW(&HF0DA)
        Me.LabelX43.SymbolSize = 10.0!
        Me.LabelX43.TabIndex = 64
        Me.LabelX43.Text = "입원병력 :"
        '
        'LabelX41
        '
        Me.LabelX41.AutoSize = True
        '
        '
        '
        Me.LabelX41.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX41.FontBold = True
        Me.LabelX41.ForeColor = System.Drawing.Color.Black
        Me.LabelX41.Location = New System.Drawing.Point(244, 161)
        Me.LabelX41.Name = "LabelX41"
        Me.LabelX41.Size = New System.Drawing.Size(31, 18)
        Me.LabelX41.SymbolSize = 10.0!
        Me.LabelX41.TabIndex = 64
        Me.LabelX41.Text = "기간"
        '
        'LabelX37
        '
        Me.LabelX37.AutoSize = True
        '
        '
        '
        Me.LabelX37.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX37.FontBold = True
        Me.LabelX37.ForeColor = System.Drawing.Color.Black
        Me.LabelX37.Location = New System.Drawing.Point(159, 159)
        Me.LabelX37.Name = "LabelX37"
        Me.LabelX37.Size = New System.Drawing.Size(88, 18)
        Me.LabelX37.Symbol = ChrW(&HF0DA)
        Me.LabelX37.SymbolSize = 10.0!
        Me.LabelX37.TabIndex = 64
        Me.LabelX37.Text = "외래병력 :"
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
        Me.LabelX57.Location = New System.Drawing.Point(160, 389)
        Me.LabelX57.Name = "LabelX57"
        Me.LabelX57.Size = New System.Drawing.Size(109, 18)
        Me.LabelX57.Symbol = ChrW(&HF0DA)
        Me.LabelX57.SymbolSize = 10.0!
        Me.LabelX57.TabIndex = 65
        Me.LabelX57.Text = "환자와의 관계"
        '
        'LabelX38
        '
        Me.LabelX38.AutoSize = True
        '
        '
        '
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.FontBold = True
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(160, 365)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(204, 18)
        Me.LabelX38.Symbol = ChrW(&HF0DA)
        Me.LabelX38.SymbolSize = 10.0!
        Me.LabelX38.TabIndex = 65
        Me.LabelX38.Text = "가족이나 친적중 정신절환 유무"
        '
        'LabelX56
        '
        Me.LabelX56.AutoSize = True
        '
        '
        '
        Me.LabelX56.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX56.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX56.FontBold = True
        Me.LabelX56.ForeColor = System.Drawing.Color.Black
        Me.LabelX56.Location = New System.Drawing.Point(142, 572)
        Me.LabelX56.Name = "LabelX56"
        Me.LabelX56.Size = New System.Drawing.Size(79, 23)
        Me.LabelX56.SymbolSize = 10.0!
        Me.LabelX56.TabIndex = 66
        Me.LabelX56.Text = "5) 가계도"
        '
        'LabelX55
        '
        Me.LabelX55.AutoSize = True
        '
        '
        '
        Me.LabelX55.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX55.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX55.FontBold = True
        Me.LabelX55.ForeColor = System.Drawing.Color.Black
        Me.LabelX55.Location = New System.Drawing.Point(142, 436)
        Me.LabelX55.Name = "LabelX55"
        Me.LabelX55.Size = New System.Drawing.Size(96, 23)
        Me.LabelX55.SymbolSize = 10.0!
        Me.LabelX55.TabIndex = 66
        Me.LabelX55.Text = "4) 병전성격"
        '
        'LabelX54
        '
        Me.LabelX54.AutoSize = True
        '
        '
        '
        Me.LabelX54.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX54.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX54.FontBold = True
        Me.LabelX54.ForeColor = System.Drawing.Color.Black
        Me.LabelX54.Location = New System.Drawing.Point(139, 338)
        Me.LabelX54.Name = "LabelX54"
        Me.LabelX54.Size = New System.Drawing.Size(96, 23)
        Me.LabelX54.SymbolSize = 10.0!
        Me.LabelX54.TabIndex = 66
        Me.LabelX54.Text = "3) 가족병력"
        '
        'LabelX40
        '
        Me.LabelX40.AutoSize = True
        '
        '
        '
        Me.LabelX40.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX40.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX40.FontBold = True
        Me.LabelX40.ForeColor = System.Drawing.Color.Black
        Me.LabelX40.Location = New System.Drawing.Point(139, 130)
        Me.LabelX40.Name = "LabelX40"
        Me.LabelX40.Size = New System.Drawing.Size(96, 23)
        Me.LabelX40.SymbolSize = 10.0!
        Me.LabelX40.TabIndex = 66
        Me.LabelX40.Text = "2) 과거병력"
        '
        'LabelX39
        '
        Me.LabelX39.AutoSize = True
        '
        '
        '
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX39.FontBold = True
        Me.LabelX39.ForeColor = System.Drawing.Color.Black
        Me.LabelX39.Location = New System.Drawing.Point(139, 20)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(174, 23)
        Me.LabelX39.SymbolSize = 10.0!
        Me.LabelX39.TabIndex = 66
        Me.LabelX39.Text = "1) 주증상 및 입원동기"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.AttachedControl = Me.SuperTabControlPanel2
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "( II ) 병력"
        '
        'PanelEx8
        '
        Me.PanelEx8.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx8.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx8.Controls.Add(Me.com_saup)
        Me.PanelEx8.Controls.Add(Me.lab_saup)
        Me.PanelEx8.Controls.Add(Me.btn_mPrint)
        Me.PanelEx8.Controls.Add(Me.btn_mExit)
        Me.PanelEx8.Controls.Add(Me.btn_mCancel)
        Me.PanelEx8.Controls.Add(Me.btn_mSave)
        Me.PanelEx8.Controls.Add(Me.btn_mDelete)
        Me.PanelEx8.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx8.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(1280, 37)
        Me.PanelEx8.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx8.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx8.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx8.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx8.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx8.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx8.Style.GradientAngle = 90
        Me.PanelEx8.TabIndex = 144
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
        Me.com_saup.Location = New System.Drawing.Point(68, 7)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 94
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
        Me.lab_saup.Location = New System.Drawing.Point(6, 9)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 93
        Me.lab_saup.Text = "사업자"
        '
        'btn_mPrint
        '
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.Location = New System.Drawing.Point(1124, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 27)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 87
        Me.btn_mPrint.Text = "출력"
        '
        'btn_mExit
        '
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.Location = New System.Drawing.Point(1200, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mExit.Size = New System.Drawing.Size(75, 27)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 92
        Me.btn_mExit.Text = "종료"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_mCancel.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mCancel.Location = New System.Drawing.Point(1048, 5)
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mCancel.Size = New System.Drawing.Size(75, 27)
        Me.btn_mCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mCancel.Symbol = ChrW(&HF01E)
        Me.btn_mCancel.SymbolSize = 15.0!
        Me.btn_mCancel.TabIndex = 88
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mSave
        '
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.Location = New System.Drawing.Point(896, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mSave.Size = New System.Drawing.Size(75, 27)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 90
        Me.btn_mSave.Text = "저장"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.btn_mDelete.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mDelete.Location = New System.Drawing.Point(972, 5)
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn_mDelete.Size = New System.Drawing.Size(75, 27)
        Me.btn_mDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mDelete.Symbol = ChrW(&HF014)
        Me.btn_mDelete.SymbolSize = 15.0!
        Me.btn_mDelete.TabIndex = 91
        Me.btn_mDelete.Text = "삭제"
        '
        'WardRecordForm
        '
        Me.ClientSize = New System.Drawing.Size(1280, 930)
        Me.Controls.Add(Me.SuperTabControl1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.PanelEx8)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 930)
        Me.Name = "WardRecordForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "간호력"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr_IbwonList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_IbwonList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx3.PerformLayout()
        CType(Me.AdmissionDateInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordDateInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SuperTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControl1.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.spr_Inthing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Inthing_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        Me.PanelEx5.PerformLayout()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.PanelEx4.ResumeLayout(False)
        Me.PanelEx4.PerformLayout()
        Me.PanelEx7.ResumeLayout(False)
        Me.PanelEx7.PerformLayout()
        Me.PanelEx6.ResumeLayout(False)
        Me.PanelEx6.PerformLayout()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
