Partial Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.SuperTabItem3
        '
        'PanelEx5
        '
        Me.PanelEx5.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx5.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.PanelEx5.Controls.Add(Me.com_Recognize)
        Me.PanelEx5.Controls.Add(Me.com_Auditory)
        Me.PanelEx5.Controls.Add(Me.com_Delusion)
        Me.PanelEx5.Controls.Add(Me.com_Purpose)
        Me.PanelEx5.Controls.Add(Me.com_Friendship)
        Me.PanelEx5.Controls.Add(Me.Line1)
        Me.PanelEx5.Controls.Add(Me.txt_Future)
        Me.PanelEx5.Controls.Add(Me.txt_Friendship)
        Me.PanelEx5.Controls.Add(Me.txt_SkRecognize)
        Me.PanelEx5.Controls.Add(Me.txt_Protector)
        Me.PanelEx5.Controls.Add(Me.txt_Prognosis)
        Me.PanelEx5.Controls.Add(Me.txt_Actuality)
        Me.PanelEx5.Controls.Add(Me.txt_Recognize)
        Me.PanelEx5.Controls.Add(Me.txt_Emotion)
        Me.PanelEx5.Controls.Add(Me.txt_Auditory)
        Me.PanelEx5.Controls.Add(Me.txt_Posture)
        Me.PanelEx5.Controls.Add(Me.com_Prognosis)
        Me.PanelEx5.Controls.Add(Me.com_SkRecognize)
        Me.PanelEx5.Controls.Add(Me.com_Actuality)
        Me.PanelEx5.Controls.Add(Me.com_Protector)
        Me.PanelEx5.Controls.Add(Me.com_Emotion)
        Me.PanelEx5.Controls.Add(Me.com_Posture)
        Me.PanelEx5.Controls.Add(Me.txt_Delusion)
        Me.PanelEx5.Controls.Add(Me.txt_Conduct)
        Me.PanelEx5.Controls.Add(Me.LabelX93)
        Me.PanelEx5.Controls.Add(Me.com_Conduct)
        Me.PanelEx5.Controls.Add(Me.LabelX89)
        Me.PanelEx5.Controls.Add(Me.LabelX92)
        Me.PanelEx5.Controls.Add(Me.LabelX72)
        Me.PanelEx5.Controls.Add(Me.LabelX87)
        Me.PanelEx5.Controls.Add(Me.LabelX86)
        Me.PanelEx5.Controls.Add(Me.LabelX69)
        Me.PanelEx5.Controls.Add(Me.LabelX85)
        Me.PanelEx5.Controls.Add(Me.LabelX66)
        Me.PanelEx5.Controls.Add(Me.txt_Purpose)
        Me.PanelEx5.Controls.Add(Me.txt_Sanitation)
        Me.PanelEx5.Controls.Add(Me.LabelX84)
        Me.PanelEx5.Controls.Add(Me.LabelX91)
        Me.PanelEx5.Controls.Add(Me.LabelX63)
        Me.PanelEx5.Controls.Add(Me.LabelX88)
        Me.PanelEx5.Controls.Add(Me.LabelX90)
        Me.PanelEx5.Controls.Add(Me.LabelX71)
        Me.PanelEx5.Controls.Add(Me.LabelX83)
        Me.PanelEx5.Controls.Add(Me.LabelX82)
        Me.PanelEx5.Controls.Add(Me.LabelX68)
        Me.PanelEx5.Controls.Add(Me.LabelX81)
        Me.PanelEx5.Controls.Add(Me.LabelX65)
        Me.PanelEx5.Controls.Add(Me.com_Sanitation)
        Me.PanelEx5.Controls.Add(Me.LabelX80)
        Me.PanelEx5.Controls.Add(Me.LabelX62)
        Me.PanelEx5.Controls.Add(Me.LabelX70)
        Me.PanelEx5.Controls.Add(Me.LabelX98)
        Me.PanelEx5.Controls.Add(Me.LabelX97)
        Me.PanelEx5.Controls.Add(Me.LabelX96)
        Me.PanelEx5.Controls.Add(Me.LabelX95)
        Me.PanelEx5.Controls.Add(Me.LabelX94)
        Me.PanelEx5.Controls.Add(Me.LabelX79)
        Me.PanelEx5.Controls.Add(Me.LabelX78)
        Me.PanelEx5.Controls.Add(Me.LabelX67)
        Me.PanelEx5.Controls.Add(Me.LabelX77)
        Me.PanelEx5.Controls.Add(Me.LabelX64)
        Me.PanelEx5.Controls.Add(Me.LabelX76)
        Me.PanelEx5.Controls.Add(Me.LabelX58)
        Me.PanelEx5.Controls.Add(Me.LabelX75)
        Me.PanelEx5.Controls.Add(Me.LabelX61)
        Me.PanelEx5.Controls.Add(Me.LabelX74)
        Me.PanelEx5.Controls.Add(Me.LabelX59)
        Me.PanelEx5.Controls.Add(Me.LabelX73)
        Me.PanelEx5.Controls.Add(Me.LabelX60)
        Me.PanelEx5.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx5.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx5.Name = "PanelEx5"
        Me.PanelEx5.Size = New System.Drawing.Size(901, 865)
        Me.PanelEx5.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx5.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx5.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx5.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.PanelEx5.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx5.Style.GradientAngle = 90
        Me.PanelEx5.TabIndex = 4
        '
        'com_Recognize
        '
        Me.com_Recognize.DisplayMember = "Text"
        Me.com_Recognize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Recognize.FormattingEnabled = True
        Me.com_Recognize.ItemHeight = 15
        Me.com_Recognize.Location = New System.Drawing.Point(561, 291)
        Me.com_Recognize.Name = "com_Recognize"
        Me.com_Recognize.Size = New System.Drawing.Size(123, 21)
        Me.com_Recognize.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Recognize.TabIndex = 72
        '
        'com_Auditory
        '
        Me.com_Auditory.DisplayMember = "Text"
        Me.com_Auditory.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Auditory.FormattingEnabled = True
        Me.com_Auditory.ItemHeight = 15
        Me.com_Auditory.Location = New System.Drawing.Point(561, 210)
        Me.com_Auditory.Name = "com_Auditory"
        Me.com_Auditory.Size = New System.Drawing.Size(123, 21)
        Me.com_Auditory.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Auditory.TabIndex = 72
        '
        'com_Delusion
        '
        Me.com_Delusion.DisplayMember = "Text"
        Me.com_Delusion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Delusion.FormattingEnabled = True
        Me.com_Delusion.ItemHeight = 15
        Me.com_Delusion.Location = New System.Drawing.Point(561, 129)
        Me.com_Delusion.Name = "com_Delusion"
        Me.com_Delusion.Size = New System.Drawing.Size(123, 21)
        Me.com_Delusion.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Delusion.TabIndex = 72
        '
        'com_Purpose
        '
        Me.com_Purpose.DisplayMember = "Text"
        Me.com_Purpose.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Purpose.FormattingEnabled = True
        Me.com_Purpose.ItemHeight = 15
        Me.com_Purpose.Location = New System.Drawing.Point(561, 43)
        Me.com_Purpose.Name = "com_Purpose"
        Me.com_Purpose.Size = New System.Drawing.Size(155, 21)
        Me.com_Purpose.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Purpose.TabIndex = 72
        '
        'com_Friendship
        '
        Me.com_Friendship.DisplayMember = "Text"
        Me.com_Friendship.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Friendship.FormattingEnabled = True
        Me.com_Friendship.ItemHeight = 15
        Me.com_Friendship.Location = New System.Drawing.Point(206, 375)
        Me.com_Friendship.Name = "com_Friendship"
        Me.com_Friendship.Size = New System.Drawing.Size(123, 21)
        Me.com_Friendship.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Friendship.TabIndex = 72
        '
        'Line1
        '
        Me.Line1.Location = New System.Drawing.Point(45, 427)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(802, 8)
        Me.Line1.TabIndex = 71
        Me.Line1.Text = "Line1"
        '
        'txt_Future
        '
        '
        '
        '
        Me.txt_Future.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txt_Future.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Future.Location = New System.Drawing.Point(121, 676)
        Me.txt_Future.Name = "txt_Future"
        Me.txt_Future.Rtf = "{\rtf1\ansi\ansicpg949\deff0\deflang1033\deflangfe1042{\fonttbl{\f0\fnil\fcharse" &
    "t129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\lang1042\f0\fs18\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & ""
        Me.txt_Future.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txt_Future.Size = New System.Drawing.Size(628, 87)
        Me.txt_Future.TabIndex = 70
        '
        'txt_Friendship
        '
        '
        '
        '
        Me.txt_Friendship.Border.Class = "TextBoxBorder"
        Me.txt_Friendship.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Friendship.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Friendship.Location = New System.Drawing.Point(206, 397)
        Me.txt_Friendship.Name = "txt_Friendship"
        Me.txt_Friendship.PreventEnterBeep = True
        Me.txt_Friendship.Size = New System.Drawing.Size(188, 21)
        Me.txt_Friendship.TabIndex = 68
        '
        'txt_SkRecognize
        '
        '
        '
        '
        Me.txt_SkRecognize.Border.Class = "TextBoxBorder"
        Me.txt_SkRecognize.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SkRecognize.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_SkRecognize.Location = New System.Drawing.Point(561, 607)
        Me.txt_SkRecognize.Name = "txt_SkRecognize"
        Me.txt_SkRecognize.PreventEnterBeep = True
        Me.txt_SkRecognize.Size = New System.Drawing.Size(188, 21)
        Me.txt_SkRecognize.TabIndex = 68
        '
        'txt_Protector
        '
        '
        '
        '
        Me.txt_Protector.Border.Class = "TextBoxBorder"
        Me.txt_Protector.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Protector.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Protector.Location = New System.Drawing.Point(206, 607)
        Me.txt_Protector.Name = "txt_Protector"
        Me.txt_Protector.PreventEnterBeep = True
        Me.txt_Protector.Size = New System.Drawing.Size(188, 21)
        Me.txt_Protector.TabIndex = 68
        '
        'txt_Prognosis
        '
        '
        '
        '
        Me.txt_Prognosis.Border.Class = "TextBoxBorder"
        Me.txt_Prognosis.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Prognosis.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Prognosis.Location = New System.Drawing.Point(561, 520)
        Me.txt_Prognosis.Name = "txt_Prognosis"
        Me.txt_Prognosis.PreventEnterBeep = True
        Me.txt_Prognosis.Size = New System.Drawing.Size(188, 21)
        Me.txt_Prognosis.TabIndex = 68
        '
        'txt_Actuality
        '
        '
        '
        '
        Me.txt_Actuality.Border.Class = "TextBoxBorder"
        Me.txt_Actuality.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Actuality.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Actuality.Location = New System.Drawing.Point(206, 520)
        Me.txt_Actuality.Name = "txt_Actuality"
        Me.txt_Actuality.PreventEnterBeep = True
        Me.txt_Actuality.Size = New System.Drawing.Size(188, 21)
        Me.txt_Actuality.TabIndex = 68
        '
        'txt_Recognize
        '
        '
        '
        '
        Me.txt_Recognize.Border.Class = "TextBoxBorder"
        Me.txt_Recognize.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Recognize.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Recognize.Location = New System.Drawing.Point(561, 313)
        Me.txt_Recognize.Name = "txt_Recognize"
        Me.txt_Recognize.PreventEnterBeep = True
        Me.txt_Recognize.Size = New System.Drawing.Size(188, 21)
        Me.txt_Recognize.TabIndex = 68
        '
        'txt_Emotion
        '
        '
        '
        '
        Me.txt_Emotion.Border.Class = "TextBoxBorder"
        Me.txt_Emotion.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Emotion.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Emotion.Location = New System.Drawing.Point(206, 313)
        Me.txt_Emotion.Name = "txt_Emotion"
        Me.txt_Emotion.PreventEnterBeep = True
        Me.txt_Emotion.Size = New System.Drawing.Size(188, 21)
        Me.txt_Emotion.TabIndex = 68
        '
        'txt_Auditory
        '
        '
        '
        '
        Me.txt_Auditory.Border.Class = "TextBoxBorder"
        Me.txt_Auditory.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Auditory.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Auditory.Location = New System.Drawing.Point(561, 232)
        Me.txt_Auditory.Name = "txt_Auditory"
        Me.txt_Auditory.PreventEnterBeep = True
        Me.txt_Auditory.Size = New System.Drawing.Size(188, 21)
        Me.txt_Auditory.TabIndex = 68
        '
        'txt_Posture
        '
        '
        '
        '
        Me.txt_Posture.Border.Class = "TextBoxBorder"
        Me.txt_Posture.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Posture.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Posture.Location = New System.Drawing.Point(206, 232)
        Me.txt_Posture.Name = "txt_Posture"
        Me.txt_Posture.PreventEnterBeep = True
        Me.txt_Posture.Size = New System.Drawing.Size(188, 21)
        Me.txt_Posture.TabIndex = 68
        '
        'com_Prognosis
        '
        Me.com_Prognosis.DisplayMember = "text"
        Me.com_Prognosis.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Prognosis.DropDownHeight = 200
        Me.com_Prognosis.DropDownWidth = 150
        Me.com_Prognosis.FormattingEnabled = True
        Me.com_Prognosis.IntegralHeight = False
        Me.com_Prognosis.ItemHeight = 16
        Me.com_Prognosis.Location = New System.Drawing.Point(561, 497)
        Me.com_Prognosis.Name = "com_Prognosis"
        Me.com_Prognosis.Size = New System.Drawing.Size(123, 22)
        Me.com_Prognosis.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Prognosis.TabIndex = 67
        '
        'com_SkRecognize
        '
        Me.com_SkRecognize.DisplayMember = "text"
        Me.com_SkRecognize.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_SkRecognize.DropDownHeight = 200
        Me.com_SkRecognize.DropDownWidth = 150
        Me.com_SkRecognize.FormattingEnabled = True
        Me.com_SkRecognize.IntegralHeight = False
        Me.com_SkRecognize.ItemHeight = 16
        Me.com_SkRecognize.Location = New System.Drawing.Point(561, 584)
        Me.com_SkRecognize.Name = "com_SkRecognize"
        Me.com_SkRecognize.Size = New System.Drawing.Size(123, 22)
        Me.com_SkRecognize.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_SkRecognize.TabIndex = 67
        '
        'com_Actuality
        '
        Me.com_Actuality.DisplayMember = "text"
        Me.com_Actuality.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Actuality.DropDownHeight = 200
        Me.com_Actuality.DropDownWidth = 150
        Me.com_Actuality.FormattingEnabled = True
        Me.com_Actuality.IntegralHeight = False
        Me.com_Actuality.ItemHeight = 16
        Me.com_Actuality.Location = New System.Drawing.Point(206, 497)
        Me.com_Actuality.Name = "com_Actuality"
        Me.com_Actuality.Size = New System.Drawing.Size(123, 22)
        Me.com_Actuality.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Actuality.TabIndex = 67
        '
        'com_Protector
        '
        Me.com_Protector.DisplayMember = "text"
        Me.com_Protector.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Protector.DropDownHeight = 200
        Me.com_Protector.DropDownWidth = 150
        Me.com_Protector.FormattingEnabled = True
        Me.com_Protector.IntegralHeight = False
        Me.com_Protector.ItemHeight = 16
        Me.com_Protector.Location = New System.Drawing.Point(206, 584)
        Me.com_Protector.Name = "com_Protector"
        Me.com_Protector.Size = New System.Drawing.Size(123, 22)
        Me.com_Protector.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Protector.TabIndex = 67
        '
        'com_Emotion
        '
        Me.com_Emotion.DisplayMember = "Text"
        Me.com_Emotion.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Emotion.DropDownHeight = 200
        Me.com_Emotion.DropDownWidth = 150
        Me.com_Emotion.FormattingEnabled = True
        Me.com_Emotion.IntegralHeight = False
        Me.com_Emotion.ItemHeight = 16
        Me.com_Emotion.Location = New System.Drawing.Point(206, 290)
        Me.com_Emotion.Name = "com_Emotion"
        Me.com_Emotion.Size = New System.Drawing.Size(123, 22)
        Me.com_Emotion.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Emotion.TabIndex = 67
        '
        'com_Posture
        '
        Me.com_Posture.DisplayMember = "Text"
        Me.com_Posture.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Posture.DropDownHeight = 200
        Me.com_Posture.DropDownWidth = 150
        Me.com_Posture.FormattingEnabled = True
        Me.com_Posture.IntegralHeight = False
        Me.com_Posture.ItemHeight = 16
        Me.com_Posture.Location = New System.Drawing.Point(206, 209)
        Me.com_Posture.Name = "com_Posture"
        Me.com_Posture.Size = New System.Drawing.Size(123, 22)
        Me.com_Posture.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Posture.TabIndex = 67
        '
        'txt_Delusion
        '
        '
        '
        '
        Me.txt_Delusion.Border.Class = "TextBoxBorder"
        Me.txt_Delusion.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Delusion.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Delusion.Location = New System.Drawing.Point(561, 151)
        Me.txt_Delusion.Name = "txt_Delusion"
        Me.txt_Delusion.PreventEnterBeep = True
        Me.txt_Delusion.Size = New System.Drawing.Size(188, 21)
        Me.txt_Delusion.TabIndex = 68
        '
        'txt_Conduct
        '
        '
        '
        '
        Me.txt_Conduct.Border.Class = "TextBoxBorder"
        Me.txt_Conduct.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Conduct.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Conduct.Location = New System.Drawing.Point(206, 151)
        Me.txt_Conduct.Name = "txt_Conduct"
        Me.txt_Conduct.PreventEnterBeep = True
        Me.txt_Conduct.Size = New System.Drawing.Size(188, 21)
        Me.txt_Conduct.TabIndex = 68
        '
        'LabelX93
        '
        Me.LabelX93.AutoSize = True
        '
        '
        '
        Me.LabelX93.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX93.FontBold = True
        Me.LabelX93.ForeColor = System.Drawing.Color.Black
        Me.LabelX93.Location = New System.Drawing.Point(476, 611)
        Me.LabelX93.Name = "LabelX93"
        Me.LabelX93.Size = New System.Drawing.Size(54, 18)
        Me.LabelX93.Symbol = ChrW(61658)
        Me.LabelX93.SymbolSize = 10.0!
        Me.LabelX93.TabIndex = 64
        Me.LabelX93.Text = "비고"
        '
        'com_Conduct
        '
        Me.com_Conduct.DisplayMember = "Text"
        Me.com_Conduct.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Conduct.DropDownHeight = 200
        Me.com_Conduct.DropDownWidth = 150
        Me.com_Conduct.FormattingEnabled = True
        Me.com_Conduct.IntegralHeight = False
        Me.com_Conduct.ItemHeight = 16
        Me.com_Conduct.Location = New System.Drawing.Point(206, 128)
        Me.com_Conduct.Name = "com_Conduct"
        Me.com_Conduct.Size = New System.Drawing.Size(123, 22)
        Me.com_Conduct.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Conduct.TabIndex = 67
        '
        'LabelX89
        '
        Me.LabelX89.AutoSize = True
        '
        '
        '
        Me.LabelX89.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX89.FontBold = True
        Me.LabelX89.ForeColor = System.Drawing.Color.Black
        Me.LabelX89.Location = New System.Drawing.Point(476, 524)
        Me.LabelX89.Name = "LabelX89"
        Me.LabelX89.Size = New System.Drawing.Size(54, 18)
        Me.LabelX89.Symbol = ChrW(61658)
        Me.LabelX89.SymbolSize = 10.0!
        Me.LabelX89.TabIndex = 64
        Me.LabelX89.Text = "비고"
        '
        'LabelX92
        '
        Me.LabelX92.AutoSize = True
        '
        '
        '
        Me.LabelX92.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX92.FontBold = True
        Me.LabelX92.ForeColor = System.Drawing.Color.Black
        Me.LabelX92.Location = New System.Drawing.Point(121, 611)
        Me.LabelX92.Name = "LabelX92"
        Me.LabelX92.Size = New System.Drawing.Size(54, 18)
        Me.LabelX92.Symbol = ChrW(61658)
        Me.LabelX92.SymbolSize = 10.0!
        Me.LabelX92.TabIndex = 64
        Me.LabelX92.Text = "비고"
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
        Me.LabelX72.Location = New System.Drawing.Point(121, 401)
        Me.LabelX72.Name = "LabelX72"
        Me.LabelX72.Size = New System.Drawing.Size(54, 18)
        Me.LabelX72.Symbol = ChrW(61658)
        Me.LabelX72.SymbolSize = 10.0!
        Me.LabelX72.TabIndex = 64
        Me.LabelX72.Text = "비고"
        '
        'LabelX87
        '
        Me.LabelX87.AutoSize = True
        '
        '
        '
        Me.LabelX87.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX87.FontBold = True
        Me.LabelX87.ForeColor = System.Drawing.Color.Black
        Me.LabelX87.Location = New System.Drawing.Point(121, 524)
        Me.LabelX87.Name = "LabelX87"
        Me.LabelX87.Size = New System.Drawing.Size(54, 18)
        Me.LabelX87.Symbol = ChrW(61658)
        Me.LabelX87.SymbolSize = 10.0!
        Me.LabelX87.TabIndex = 64
        Me.LabelX87.Text = "비고"
        '
        'LabelX86
        '
        Me.LabelX86.AutoSize = True
        '
        '
        '
        Me.LabelX86.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX86.FontBold = True
        Me.LabelX86.ForeColor = System.Drawing.Color.Black
        Me.LabelX86.Location = New System.Drawing.Point(476, 317)
        Me.LabelX86.Name = "LabelX86"
        Me.LabelX86.Size = New System.Drawing.Size(54, 18)
        Me.LabelX86.Symbol = ChrW(61658)
        Me.LabelX86.SymbolSize = 10.0!
        Me.LabelX86.TabIndex = 64
        Me.LabelX86.Text = "비고"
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
        Me.LabelX69.Location = New System.Drawing.Point(121, 317)
        Me.LabelX69.Name = "LabelX69"
        Me.LabelX69.Size = New System.Drawing.Size(54, 18)
        Me.LabelX69.Symbol = ChrW(61658)
        Me.LabelX69.SymbolSize = 10.0!
        Me.LabelX69.TabIndex = 64
        Me.LabelX69.Text = "비고"
        '
        'LabelX85
        '
        Me.LabelX85.AutoSize = True
        '
        '
        '
        Me.LabelX85.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX85.FontBold = True
        Me.LabelX85.ForeColor = System.Drawing.Color.Black
        Me.LabelX85.Location = New System.Drawing.Point(476, 236)
        Me.LabelX85.Name = "LabelX85"
        Me.LabelX85.Size = New System.Drawing.Size(54, 18)
        Me.LabelX85.Symbol = ChrW(61658)
        Me.LabelX85.SymbolSize = 10.0!
        Me.LabelX85.TabIndex = 64
        Me.LabelX85.Text = "비고"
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
        Me.LabelX66.Location = New System.Drawing.Point(121, 236)
        Me.LabelX66.Name = "LabelX66"
        Me.LabelX66.Size = New System.Drawing.Size(54, 18)
        Me.LabelX66.Symbol = ChrW(61658)
        Me.LabelX66.SymbolSize = 10.0!
        Me.LabelX66.TabIndex = 64
        Me.LabelX66.Text = "비고"
        '
        'txt_Purpose
        '
        '
        '
        '
        Me.txt_Purpose.Border.Class = "TextBoxBorder"
        Me.txt_Purpose.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Purpose.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Purpose.Location = New System.Drawing.Point(561, 65)
        Me.txt_Purpose.Name = "txt_Purpose"
        Me.txt_Purpose.PreventEnterBeep = True
        Me.txt_Purpose.Size = New System.Drawing.Size(188, 21)
        Me.txt_Purpose.TabIndex = 68
        '
        'txt_Sanitation
        '
        '
        '
        '
        Me.txt_Sanitation.Border.Class = "TextBoxBorder"
        Me.txt_Sanitation.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_Sanitation.ButtonCustom.Symbol = ChrW(61442)
        Me.txt_Sanitation.Location = New System.Drawing.Point(206, 65)
        Me.txt_Sanitation.Name = "txt_Sanitation"
        Me.txt_Sanitation.PreventEnterBeep = True
        Me.txt_Sanitation.Size = New System.Drawing.Size(188, 21)
        Me.txt_Sanitation.TabIndex = 68
        '
        'LabelX84
        '
        Me.LabelX84.AutoSize = True
        '
        '
        '
        Me.LabelX84.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX84.FontBold = True
        Me.LabelX84.ForeColor = System.Drawing.Color.Black
        Me.LabelX84.Location = New System.Drawing.Point(476, 155)
        Me.LabelX84.Name = "LabelX84"
        Me.LabelX84.Size = New System.Drawing.Size(54, 18)
        Me.LabelX84.Symbol = ChrW(61658)
        Me.LabelX84.SymbolSize = 10.0!
        Me.LabelX84.TabIndex = 64
        Me.LabelX84.Text = "비고"
        '
        'LabelX91
        '
        Me.LabelX91.AutoSize = True
        '
        '
        '
        Me.LabelX91.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX91.FontBold = True
        Me.LabelX91.ForeColor = System.Drawing.Color.Black
        Me.LabelX91.Location = New System.Drawing.Point(476, 587)
        Me.LabelX91.Name = "LabelX91"
        Me.LabelX91.Size = New System.Drawing.Size(54, 18)
        Me.LabelX91.Symbol = ChrW(61658)
        Me.LabelX91.SymbolSize = 10.0!
        Me.LabelX91.TabIndex = 65
        Me.LabelX91.Text = "상태"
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
        Me.LabelX63.Location = New System.Drawing.Point(121, 155)
        Me.LabelX63.Name = "LabelX63"
        Me.LabelX63.Size = New System.Drawing.Size(54, 18)
        Me.LabelX63.Symbol = ChrW(61658)
        Me.LabelX63.SymbolSize = 10.0!
        Me.LabelX63.TabIndex = 64
        Me.LabelX63.Text = "비고"
        '
        'LabelX88
        '
        Me.LabelX88.AutoSize = True
        '
        '
        '
        Me.LabelX88.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX88.FontBold = True
        Me.LabelX88.ForeColor = System.Drawing.Color.Black
        Me.LabelX88.Location = New System.Drawing.Point(476, 500)
        Me.LabelX88.Name = "LabelX88"
        Me.LabelX88.Size = New System.Drawing.Size(54, 18)
        Me.LabelX88.Symbol = ChrW(61658)
        Me.LabelX88.SymbolSize = 10.0!
        Me.LabelX88.TabIndex = 65
        Me.LabelX88.Text = "상태"
        '
        'LabelX90
        '
        Me.LabelX90.AutoSize = True
        '
        '
        '
        Me.LabelX90.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX90.FontBold = True
        Me.LabelX90.ForeColor = System.Drawing.Color.Black
        Me.LabelX90.Location = New System.Drawing.Point(121, 587)
        Me.LabelX90.Name = "LabelX90"
        Me.LabelX90.Size = New System.Drawing.Size(54, 18)
        Me.LabelX90.Symbol = ChrW(61658)
        Me.LabelX90.SymbolSize = 10.0!
        Me.LabelX90.TabIndex = 65
        Me.LabelX90.Text = "상태"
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
        Me.LabelX71.Location = New System.Drawing.Point(121, 377)
        Me.LabelX71.Name = "LabelX71"
        Me.LabelX71.Size = New System.Drawing.Size(54, 18)
        Me.LabelX71.Symbol = ChrW(61658)
        Me.LabelX71.SymbolSize = 10.0!
        Me.LabelX71.TabIndex = 65
        Me.LabelX71.Text = "상태"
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
        Me.LabelX83.Location = New System.Drawing.Point(121, 500)
        Me.LabelX83.Name = "LabelX83"
        Me.LabelX83.Size = New System.Drawing.Size(54, 18)
        Me.LabelX83.Symbol = ChrW(61658)
        Me.LabelX83.SymbolSize = 10.0!
        Me.LabelX83.TabIndex = 65
        Me.LabelX83.Text = "상태"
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
        Me.LabelX82.Location = New System.Drawing.Point(476, 293)
        Me.LabelX82.Name = "LabelX82"
        Me.LabelX82.Size = New System.Drawing.Size(54, 18)
        Me.LabelX82.Symbol = ChrW(61658)
        Me.LabelX82.SymbolSize = 10.0!
        Me.LabelX82.TabIndex = 65
        Me.LabelX82.Text = "상태"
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
        Me.LabelX68.Location = New System.Drawing.Point(121, 293)
        Me.LabelX68.Name = "LabelX68"
        Me.LabelX68.Size = New System.Drawing.Size(54, 18)
        Me.LabelX68.Symbol = ChrW(61658)
        Me.LabelX68.SymbolSize = 10.0!
        Me.LabelX68.TabIndex = 65
        Me.LabelX68.Text = "상태"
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
        Me.LabelX81.Location = New System.Drawing.Point(476, 212)
        Me.LabelX81.Name = "LabelX81"
        Me.LabelX81.Size = New System.Drawing.Size(54, 18)
        Me.LabelX81.Symbol = ChrW(61658)
        Me.LabelX81.SymbolSize = 10.0!
        Me.LabelX81.TabIndex = 65
        Me.LabelX81.Text = "상태"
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
        Me.LabelX65.Location = New System.Drawing.Point(121, 212)
        Me.LabelX65.Name = "LabelX65"
        Me.LabelX65.Size = New System.Drawing.Size(54, 18)
        Me.LabelX65.Symbol = ChrW(61658)
        Me.LabelX65.SymbolSize = 10.0!
        Me.LabelX65.TabIndex = 65
        Me.LabelX65.Text = "상태"
        '
        'com_Sanitation
        '
        Me.com_Sanitation.DisplayMember = "Text"
        Me.com_Sanitation.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Sanitation.DropDownHeight = 200
        Me.com_Sanitation.DropDownWidth = 150
        Me.com_Sanitation.FormattingEnabled = True
        Me.com_Sanitation.IntegralHeight = False
        Me.com_Sanitation.ItemHeight = 16
        Me.com_Sanitation.Location = New System.Drawing.Point(206, 42)
        Me.com_Sanitation.Name = "com_Sanitation"
        Me.com_Sanitation.Size = New System.Drawing.Size(123, 22)
        Me.com_Sanitation.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2007
        Me.com_Sanitation.TabIndex = 67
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
        Me.LabelX80.Location = New System.Drawing.Point(476, 131)
        Me.LabelX80.Name = "LabelX80"
        Me.LabelX80.Size = New System.Drawing.Size(54, 18)
        Me.LabelX80.Symbol = ChrW(61658)
        Me.LabelX80.SymbolSize = 10.0!
        Me.LabelX80.TabIndex = 65
        Me.LabelX80.Text = "상태"
        '
        'LabelX62
        '
        Me.LabelX62.AutoSize = True
        '
        '
        '
        Me.LabelX62.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX62.FontBold = True
        Me.LabelX62.ForeColor = System.Drawing.Color.Black
        Me.LabelX62.Location = New System.Drawing.Point(121, 131)
        Me.LabelX62.Name = "LabelX62"
        Me.LabelX62.Size = New System.Drawing.Size(54, 18)
        Me.LabelX62.Symbol = ChrW(61658)
        Me.LabelX62.SymbolSize = 10.0!
        Me.LabelX62.TabIndex = 65
        Me.LabelX62.Text = "상태"
        '
        'LabelX70
        '
        Me.LabelX70.AutoSize = True
        '
        '
        '
        Me.LabelX70.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX70.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX70.FontBold = True
        Me.LabelX70.ForeColor = System.Drawing.Color.Black
        Me.LabelX70.Location = New System.Drawing.Point(101, 352)
        Me.LabelX70.Name = "LabelX70"
        Me.LabelX70.Size = New System.Drawing.Size(96, 23)
        Me.LabelX70.SymbolSize = 10.0!
        Me.LabelX70.TabIndex = 66
        Me.LabelX70.Text = "5) 친구관계"
        '
        'LabelX98
        '
        Me.LabelX98.AutoSize = True
        '
        '
        '
        Me.LabelX98.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX98.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX98.FontBold = True
        Me.LabelX98.ForeColor = System.Drawing.Color.Blue
        Me.LabelX98.Location = New System.Drawing.Point(476, 471)
        Me.LabelX98.Name = "LabelX98"
        Me.LabelX98.Size = New System.Drawing.Size(191, 23)
        Me.LabelX98.SymbolSize = 10.0!
        Me.LabelX98.TabIndex = 66
        Me.LabelX98.Text = "병의 예후에 대한 기대치"
        '
        'LabelX97
        '
        Me.LabelX97.AutoSize = True
        '
        '
        '
        Me.LabelX97.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX97.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX97.FontBold = True
        Me.LabelX97.ForeColor = System.Drawing.Color.Blue
        Me.LabelX97.Location = New System.Drawing.Point(124, 471)
        Me.LabelX97.Name = "LabelX97"
        Me.LabelX97.Size = New System.Drawing.Size(74, 23)
        Me.LabelX97.SymbolSize = 10.0!
        Me.LabelX97.TabIndex = 66
        Me.LabelX97.Text = "현실인식"
        '
        'LabelX96
        '
        Me.LabelX96.AutoSize = True
        '
        '
        '
        Me.LabelX96.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX96.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX96.FontBold = True
        Me.LabelX96.ForeColor = System.Drawing.Color.Blue
        Me.LabelX96.Location = New System.Drawing.Point(476, 558)
        Me.LabelX96.Name = "LabelX96"
        Me.LabelX96.Size = New System.Drawing.Size(185, 23)
        Me.LabelX96.SymbolSize = 10.0!
        Me.LabelX96.TabIndex = 66
        Me.LabelX96.Text = "보호자의 병에대한 인식"
        '
        'LabelX95
        '
        Me.LabelX95.AutoSize = True
        '
        '
        '
        Me.LabelX95.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX95.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX95.FontBold = True
        Me.LabelX95.ForeColor = System.Drawing.Color.Blue
        Me.LabelX95.Location = New System.Drawing.Point(124, 558)
        Me.LabelX95.Name = "LabelX95"
        Me.LabelX95.Size = New System.Drawing.Size(208, 23)
        Me.LabelX95.SymbolSize = 10.0!
        Me.LabelX95.TabIndex = 66
        Me.LabelX95.Text = "보호자의 환자에 대한 태도"
        '
        'LabelX94
        '
        Me.LabelX94.AutoSize = True
        '
        '
        '
        Me.LabelX94.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX94.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX94.FontBold = True
        Me.LabelX94.ForeColor = System.Drawing.Color.Blue
        Me.LabelX94.Location = New System.Drawing.Point(124, 647)
        Me.LabelX94.Name = "LabelX94"
        Me.LabelX94.Size = New System.Drawing.Size(152, 23)
        Me.LabelX94.SymbolSize = 10.0!
        Me.LabelX94.TabIndex = 66
        Me.LabelX94.Text = "퇴원후 하고 싶은일"
        '
        'LabelX79
        '
        Me.LabelX79.AutoSize = True
        '
        '
        '
        Me.LabelX79.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX79.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX79.FontBold = True
        Me.LabelX79.ForeColor = System.Drawing.Color.Black
        Me.LabelX79.Location = New System.Drawing.Point(101, 446)
        Me.LabelX79.Name = "LabelX79"
        Me.LabelX79.Size = New System.Drawing.Size(73, 23)
        Me.LabelX79.SymbolSize = 10.0!
        Me.LabelX79.TabIndex = 66
        Me.LabelX79.Text = "10) 기타"
        '
        'LabelX78
        '
        Me.LabelX78.AutoSize = True
        '
        '
        '
        Me.LabelX78.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX78.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX78.FontBold = True
        Me.LabelX78.ForeColor = System.Drawing.Color.Black
        Me.LabelX78.Location = New System.Drawing.Point(456, 268)
        Me.LabelX78.Name = "LabelX78"
        Me.LabelX78.Size = New System.Drawing.Size(118, 23)
        Me.LabelX78.SymbolSize = 10.0!
        Me.LabelX78.TabIndex = 66
        Me.LabelX78.Text = "9) 지남력 장애"
        '
        'LabelX67
        '
        Me.LabelX67.AutoSize = True
        '
        '
        '
        Me.LabelX67.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX67.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX67.FontBold = True
        Me.LabelX67.ForeColor = System.Drawing.Color.Black
        Me.LabelX67.Location = New System.Drawing.Point(101, 268)
        Me.LabelX67.Name = "LabelX67"
        Me.LabelX67.Size = New System.Drawing.Size(96, 23)
        Me.LabelX67.SymbolSize = 10.0!
        Me.LabelX67.TabIndex = 66
        Me.LabelX67.Text = "4) 정서상태"
        '
        'LabelX77
        '
        Me.LabelX77.AutoSize = True
        '
        '
        '
        Me.LabelX77.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX77.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX77.FontBold = True
        Me.LabelX77.ForeColor = System.Drawing.Color.Black
        Me.LabelX77.Location = New System.Drawing.Point(456, 187)
        Me.LabelX77.Name = "LabelX77"
        Me.LabelX77.Size = New System.Drawing.Size(63, 23)
        Me.LabelX77.SymbolSize = 10.0!
        Me.LabelX77.TabIndex = 66
        Me.LabelX77.Text = "8) 환청"
        '
        'LabelX64
        '
        Me.LabelX64.AutoSize = True
        '
        '
        '
        Me.LabelX64.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX64.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX64.FontBold = True
        Me.LabelX64.ForeColor = System.Drawing.Color.Black
        Me.LabelX64.Location = New System.Drawing.Point(101, 187)
        Me.LabelX64.Name = "LabelX64"
        Me.LabelX64.Size = New System.Drawing.Size(63, 23)
        Me.LabelX64.SymbolSize = 10.0!
        Me.LabelX64.TabIndex = 66
        Me.LabelX64.Text = "3) 태도"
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
        Me.LabelX76.Location = New System.Drawing.Point(476, 69)
        Me.LabelX76.Name = "LabelX76"
        Me.LabelX76.Size = New System.Drawing.Size(54, 18)
        Me.LabelX76.Symbol = ChrW(61658)
        Me.LabelX76.SymbolSize = 10.0!
        Me.LabelX76.TabIndex = 64
        Me.LabelX76.Text = "비고"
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
        Me.LabelX58.Location = New System.Drawing.Point(121, 69)
        Me.LabelX58.Name = "LabelX58"
        Me.LabelX58.Size = New System.Drawing.Size(54, 18)
        Me.LabelX58.Symbol = ChrW(61658)
        Me.LabelX58.SymbolSize = 10.0!
        Me.LabelX58.TabIndex = 64
        Me.LabelX58.Text = "비고"
        '
        'LabelX75
        '
        Me.LabelX75.AutoSize = True
        '
        '
        '
        Me.LabelX75.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX75.Font = New System.Drawing.Font("돋움", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX75.FontBold = True
        Me.LabelX75.ForeColor = System.Drawing.Color.Black
        Me.LabelX75.Location = New System.Drawing.Point(456, 106)
        Me.LabelX75.Name = "LabelX75"
    End Sub

End Class
