<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNsDRG
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType3 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType5 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType6 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType7 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType8 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType9 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNsDRG))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSeach = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblBscode = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.sprD = New FarPoint.Win.Spread.FpSpread()
        Me.sprD_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.optE2_1 = New System.Windows.Forms.RadioButton()
        Me.optE2_0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optE1_1 = New System.Windows.Forms.RadioButton()
        Me.optE1_0 = New System.Windows.Forms.RadioButton()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.sprG2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprG2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        CType(Me.PanelEx1, System.Windows.Forms.Control).SuspendLayout
        Me.Panel1.SuspendLayout
        CType(Me.sprD,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprD_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel2.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox1.SuspendLayout
        CType(Me.sprG2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.sprG2_Sheet1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        CType(Me.PanelEx1, System.Windows.Forms.Control).Controls.Add(Me.btnSeach)
        CType(Me.PanelEx1, System.Windows.Forms.Control).Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        CType(Me.PanelEx1, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.PanelEx1, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 0)
        CType(Me.PanelEx1, System.Windows.Forms.Control).Name = "PanelEx1"
        CType(Me.PanelEx1, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 36)
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemBorder
        Me.PanelEx1.Style.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.Style.MarginLeft = 10
        Me.PanelEx1.TabIndex = 0
        Me.PanelEx1.Text = "환자기본 점검표"
        '
        'btnSeach
        '
        Me.btnSeach.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        CType(Me.btnSeach, System.Windows.Forms.Control).Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnSeach.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        CType(Me.btnSeach, System.Windows.Forms.Control).Font = New System.Drawing.Font("돋움", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        CType(Me.btnSeach, System.Windows.Forms.Control).Location = New System.Drawing.Point(599, 3)
        CType(Me.btnSeach, System.Windows.Forms.Control).Name = "btnSeach"
        Me.btnSeach.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        CType(Me.btnSeach, System.Windows.Forms.Control).Size = New System.Drawing.Size(65, 29)
        CType(Me.btnSeach, DevComponents.DotNetBar.PopupItemControl).Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnSeach.Symbol = Global.Microsoft.VisualBasic.ChrW(61442)
        Me.btnSeach.SymbolSize = 15!
        CType(Me.btnSeach, System.Windows.Forms.Control).TabIndex = 91
        Me.btnSeach.Text = "조회"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        CType(Me.btnExit, System.Windows.Forms.Control).Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        CType(Me.btnExit, System.Windows.Forms.Control).Font = New System.Drawing.Font("돋움", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        CType(Me.btnExit, System.Windows.Forms.Control).Location = New System.Drawing.Point(666, 3)
        CType(Me.btnExit, System.Windows.Forms.Control).Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        CType(Me.btnExit, System.Windows.Forms.Control).Size = New System.Drawing.Size(65, 29)
        CType(Me.btnExit, DevComponents.DotNetBar.PopupItemControl).Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2016
        Me.btnExit.Symbol = Global.Microsoft.VisualBasic.ChrW(61457)
        Me.btnExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.btnExit.SymbolSize = 15!
        CType(Me.btnExit, System.Windows.Forms.Control).TabIndex = 90
        Me.btnExit.Text = "종료"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblBscode)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtChart)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(734, 32)
        Me.Panel1.TabIndex = 4
        '
        'lblBscode
        '
        Me.lblBscode.AutoSize = true
        Me.lblBscode.Location = New System.Drawing.Point(290, 10)
        Me.lblBscode.Name = "lblBscode"
        Me.lblBscode.Size = New System.Drawing.Size(17, 12)
        Me.lblBscode.TabIndex = 7
        Me.lblBscode.Text = "--"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(251, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 12)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "병실:"
        '
        'txtChart
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom2.Symbol = Global.Microsoft.VisualBasic.ChrW(61442)
        Me.txtChart.ButtonCustom2.Visible = true
        Me.txtChart.Location = New System.Drawing.Point(68, 5)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = true
        Me.txtChart.Size = New System.Drawing.Size(147, 21)
        Me.txtChart.TabIndex = 5
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonInteractive
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "차트번호"
        '
        'LabelX4
        '
        CType(Me.LabelX4, System.Windows.Forms.Control).BackColor = System.Drawing.Color.FromArgb(CType(CType(223,Byte),Integer), CType(CType(247,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CType(Me.LabelX4, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.LabelX4, System.Windows.Forms.Control).Font = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LabelX4.FontBold = true
        CType(Me.LabelX4, System.Windows.Forms.Control).ForeColor = System.Drawing.Color.Blue
        CType(Me.LabelX4, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 68)
        CType(Me.LabelX4, System.Windows.Forms.Control).Name = "LabelX4"
        CType(Me.LabelX4, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 26)
        CType(Me.LabelX4, System.Windows.Forms.Control).TabIndex = 5
        Me.LabelX4.Text = " D. 신 체 기 능"
        '
        'sprD
        '
        CType(Me.sprD, System.Windows.Forms.Control).AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, 1. 옷벗고 입기"
        Me.sprD.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.sprD, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        Me.sprD.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        CType(Me.sprD, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 94)
        Me.sprD.Name = "sprD"
        Me.sprD.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprD_Sheet1})
        CType(Me.sprD, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 277)
        CType(Me.sprD, System.Windows.Forms.Control).TabIndex = 6
        Me.sprD.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprD_Sheet1
        '
        Me.sprD_Sheet1.Reset()
        Me.sprD_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprD_Sheet1.ColumnCount = 7
        Me.sprD_Sheet1.ColumnHeader.RowCount = 2
        Me.sprD_Sheet1.RowCount = 10
        Me.sprD_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(0, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(0, 0).Value = "1. 옷벗고 입기"
        Me.sprD_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(1, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(1, 0).Value = "2. 세수하기"
        Me.sprD_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(2, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(2, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(2, 0).Value = "3. 양치질하기"
        Me.sprD_Sheet1.Cells.Get(2, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(3, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(3, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(3, 0).Value = "4. 목욕하기"
        Me.sprD_Sheet1.Cells.Get(3, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(4, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(4, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(4, 0).Value = "5. 식사하기"
        Me.sprD_Sheet1.Cells.Get(4, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(5, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(5, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(5, 0).Value = "6. 체위변경하기"
        Me.sprD_Sheet1.Cells.Get(5, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(6, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(6, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(6, 0).Value = "7. 일어나 앉기"
        Me.sprD_Sheet1.Cells.Get(6, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(7, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(7, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(7, 0).Value = "8. 옮겨앉기"
        Me.sprD_Sheet1.Cells.Get(7, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(8, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(8, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(8, 0).Value = "9. 방밖으로 나오기"
        Me.sprD_Sheet1.Cells.Get(8, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Cells.Get(9, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprD_Sheet1.Cells.Get(9, 0).Locked = true
        Me.sprD_Sheet1.Cells.Get(9, 0).Value = "10. 화장실 사용하기"
        Me.sprD_Sheet1.Cells.Get(9, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprD_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprD_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprD_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항 목"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 1).ColumnSpan = 6
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "기 능 자 립 정 도"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = "완전자립"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = "감독필요"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 3).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = "약간의도움"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 4).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = "상당한도움"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 5).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = "전적인도움"
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 6).Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.sprD_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = "행위발생안함"
        Me.sprD_Sheet1.Columns.Get(0).CellType = TextCellType4
        Me.sprD_Sheet1.Columns.Get(0).Width = 153!
        Me.sprD_Sheet1.Columns.Get(1).CellType = CheckBoxCellType1
        Me.sprD_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(1).Label = "완전자립"
        Me.sprD_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(1).Width = 96!
        Me.sprD_Sheet1.Columns.Get(2).CellType = CheckBoxCellType2
        Me.sprD_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(2).Label = "감독필요"
        Me.sprD_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(2).Width = 96!
        Me.sprD_Sheet1.Columns.Get(3).CellType = CheckBoxCellType3
        Me.sprD_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(3).Label = "약간의도움"
        Me.sprD_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(3).Width = 96!
        Me.sprD_Sheet1.Columns.Get(4).CellType = CheckBoxCellType4
        Me.sprD_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(4).Label = "상당한도움"
        Me.sprD_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(4).Width = 96!
        Me.sprD_Sheet1.Columns.Get(5).CellType = CheckBoxCellType5
        Me.sprD_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(5).Label = "전적인도움"
        Me.sprD_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(5).Width = 96!
        Me.sprD_Sheet1.Columns.Get(6).CellType = CheckBoxCellType6
        Me.sprD_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(6).Label = "행위발생안함"
        Me.sprD_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprD_Sheet1.Columns.Get(6).Width = 96!
        Me.sprD_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprD_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprD_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprD_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CType(Me.sprD_Sheet1.RowHeader.Columns.Default,FarPoint.Win.Spread.Column).Resizable = false
        Me.sprD_Sheet1.RowHeader.Visible = false
        Me.sprD_Sheet1.Rows.Get(0).Height = 23!
        Me.sprD_Sheet1.Rows.Get(1).Height = 23!
        Me.sprD_Sheet1.Rows.Get(2).Height = 23!
        Me.sprD_Sheet1.Rows.Get(3).Height = 23!
        Me.sprD_Sheet1.Rows.Get(4).Height = 23!
        Me.sprD_Sheet1.Rows.Get(5).Height = 23!
        Me.sprD_Sheet1.Rows.Get(6).Height = 23!
        Me.sprD_Sheet1.Rows.Get(7).Height = 23!
        Me.sprD_Sheet1.Rows.Get(8).Height = 23!
        Me.sprD_Sheet1.Rows.Get(9).Height = 23!
        Me.sprD_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX1
        '
        CType(Me.LabelX1, System.Windows.Forms.Control).BackColor = System.Drawing.Color.FromArgb(CType(CType(223,Byte),Integer), CType(CType(247,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CType(Me.LabelX1, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.LabelX1, System.Windows.Forms.Control).Font = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LabelX1.FontBold = true
        CType(Me.LabelX1, System.Windows.Forms.Control).ForeColor = System.Drawing.Color.Blue
        CType(Me.LabelX1, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 371)
        CType(Me.LabelX1, System.Windows.Forms.Control).Name = "LabelX1"
        CType(Me.LabelX1, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 26)
        CType(Me.LabelX1, System.Windows.Forms.Control).TabIndex = 7
        Me.LabelX1.Text = " E. 배 설 기 능"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 397)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(734, 75)
        Me.Panel2.TabIndex = 8
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optE2_1)
        Me.GroupBox2.Controls.Add(Me.optE2_0)
        Me.GroupBox2.Location = New System.Drawing.Point(194, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 63)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "소변조절"
        '
        'optE2_1
        '
        Me.optE2_1.AutoSize = true
        Me.optE2_1.Location = New System.Drawing.Point(89, 29)
        Me.optE2_1.Name = "optE2_1"
        Me.optE2_1.Size = New System.Drawing.Size(71, 16)
        Me.optE2_1.TabIndex = 1
        Me.optE2_1.TabStop = true
        Me.optE2_1.Text = "조절못함"
        Me.optE2_1.UseVisualStyleBackColor = true
        '
        'optE2_0
        '
        Me.optE2_0.AutoSize = true
        Me.optE2_0.Location = New System.Drawing.Point(24, 29)
        Me.optE2_0.Name = "optE2_0"
        Me.optE2_0.Size = New System.Drawing.Size(59, 16)
        Me.optE2_0.TabIndex = 0
        Me.optE2_0.TabStop = true
        Me.optE2_0.Text = "조절함"
        Me.optE2_0.UseVisualStyleBackColor = true
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optE1_1)
        Me.GroupBox1.Controls.Add(Me.optE1_0)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(177, 63)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "대변조절"
        '
        'optE1_1
        '
        Me.optE1_1.AutoSize = true
        Me.optE1_1.Location = New System.Drawing.Point(89, 29)
        Me.optE1_1.Name = "optE1_1"
        Me.optE1_1.Size = New System.Drawing.Size(71, 16)
        Me.optE1_1.TabIndex = 1
        Me.optE1_1.TabStop = true
        Me.optE1_1.Text = "조절못함"
        Me.optE1_1.UseVisualStyleBackColor = true
        '
        'optE1_0
        '
        Me.optE1_0.AutoSize = true
        Me.optE1_0.Location = New System.Drawing.Point(24, 29)
        Me.optE1_0.Name = "optE1_0"
        Me.optE1_0.Size = New System.Drawing.Size(59, 16)
        Me.optE1_0.TabIndex = 0
        Me.optE1_0.TabStop = true
        Me.optE1_0.Text = "조절함"
        Me.optE1_0.UseVisualStyleBackColor = true
        '
        'LabelX2
        '
        CType(Me.LabelX2, System.Windows.Forms.Control).BackColor = System.Drawing.Color.FromArgb(CType(CType(223,Byte),Integer), CType(CType(247,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CType(Me.LabelX2, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.LabelX2, System.Windows.Forms.Control).Font = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LabelX2.FontBold = true
        CType(Me.LabelX2, System.Windows.Forms.Control).ForeColor = System.Drawing.Color.Blue
        CType(Me.LabelX2, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 472)
        CType(Me.LabelX2, System.Windows.Forms.Control).Name = "LabelX2"
        CType(Me.LabelX2, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 26)
        CType(Me.LabelX2, System.Windows.Forms.Control).TabIndex = 9
        Me.LabelX2.Text = " G. 건 강 상 태"
        '
        'sprG2
        '
        CType(Me.sprG2, System.Windows.Forms.Control).AccessibleDescription = ""
        Me.sprG2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        CType(Me.sprG2, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        Me.sprG2.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        CType(Me.sprG2, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 498)
        Me.sprG2.Name = "sprG2"
        Me.sprG2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprG2_Sheet1})
        CType(Me.sprG2, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 96)
        CType(Me.sprG2, System.Windows.Forms.Control).TabIndex = 26
        Me.sprG2.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprG2_Sheet1
        '
        Me.sprG2_Sheet1.Reset()
        Me.sprG2_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprG2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprG2_Sheet1.ColumnCount = 4
        Me.sprG2_Sheet1.RowCount = 3
        Me.sprG2_Sheet1.Cells.Get(0, 0).Value = "a. 경미한 통증"
        Me.sprG2_Sheet1.Cells.Get(1, 0).Value = "b. 중증도의 통증"
        Me.sprG2_Sheet1.Cells.Get(2, 0).Value = "c. 격렬하거나 참을수 없는 통증"
        Me.sprG2_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprG2_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprG2_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprG2_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprG2_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "항목"
        Me.sprG2_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "통증없음"
        Me.sprG2_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "통증은 있으나 매일은 아님"
        Me.sprG2_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "매일 통증이 있음"
        Me.sprG2_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprG2_Sheet1.Columns.Get(0).Label = "항목"
        Me.sprG2_Sheet1.Columns.Get(0).Locked = true
        Me.sprG2_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(0).Width = 271!
        Me.sprG2_Sheet1.Columns.Get(1).CellType = CheckBoxCellType7
        Me.sprG2_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(1).Label = "통증없음"
        Me.sprG2_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(1).Width = 94!
        Me.sprG2_Sheet1.Columns.Get(2).CellType = CheckBoxCellType8
        Me.sprG2_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(2).Label = "통증은 있으나 매일은 아님"
        Me.sprG2_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(2).Width = 173!
        Me.sprG2_Sheet1.Columns.Get(3).CellType = CheckBoxCellType9
        Me.sprG2_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(3).Label = "매일 통증이 있음"
        Me.sprG2_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprG2_Sheet1.Columns.Get(3).Width = 121!
        Me.sprG2_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprG2_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprG2_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprG2_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CType(Me.sprG2_Sheet1.RowHeader.Columns.Default,FarPoint.Win.Spread.Column).Resizable = false
        Me.sprG2_Sheet1.RowHeader.Visible = false
        Me.sprG2_Sheet1.Rows.Get(0).Height = 24!
        Me.sprG2_Sheet1.Rows.Get(1).Height = 24!
        Me.sprG2_Sheet1.Rows.Get(2).Height = 24!
        Me.sprG2_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LabelX3
        '
        CType(Me.LabelX3, System.Windows.Forms.Control).BackColor = System.Drawing.Color.FromArgb(CType(CType(223,Byte),Integer), CType(CType(247,Byte),Integer), CType(CType(190,Byte),Integer))
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CType(Me.LabelX3, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Top
        CType(Me.LabelX3, System.Windows.Forms.Control).Font = New System.Drawing.Font("굴림", 10!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(129,Byte))
        Me.LabelX3.FontBold = true
        CType(Me.LabelX3, System.Windows.Forms.Control).ForeColor = System.Drawing.Color.Blue
        CType(Me.LabelX3, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 594)
        CType(Me.LabelX3, System.Windows.Forms.Control).Name = "LabelX3"
        CType(Me.LabelX3, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 26)
        CType(Me.LabelX3, System.Windows.Forms.Control).TabIndex = 27
        Me.LabelX3.Text = " M. 비고"
        '
        'txtBigo
        '
        Me.txtBigo.BackgroundStyle.Class = "RichTextBoxBorder"
        Me.txtBigo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        CType(Me.txtBigo, System.Windows.Forms.Control).Dock = System.Windows.Forms.DockStyle.Fill
        CType(Me.txtBigo, System.Windows.Forms.Control).Location = New System.Drawing.Point(0, 620)
        CType(Me.txtBigo, System.Windows.Forms.Control).Name = "txtBigo"
        Me.txtBigo.Rtf = "{\rtf1\ansi\ansicpg949\deff0\nouicompat\deflang1033\deflangfe1042{\fonttbl{\f0\f"& _ 
    "nil\fcharset129 \'b1\'bc\'b8\'b2;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "{\*\generator Riched20 10.0.19041}\viewkind4\uc1 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\pard\f0\fs18\lang1042\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        CType(Me.txtBigo, System.Windows.Forms.Control).Size = New System.Drawing.Size(734, 129)
        CType(Me.txtBigo, System.Windows.Forms.Control).TabIndex = 28
        '
        'frmNsDRG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 12!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225,Byte),Integer), CType(CType(235,Byte),Integer), CType(CType(245,Byte),Integer))
        Me.ClientSize = New System.Drawing.Size(734, 749)
        Me.Controls.Add(Me.txtBigo)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.sprG2)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.sprD)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = true
        Me.EnableGlass = false
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.Name = "frmNsDRG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "환자기본점검표"
        CType(Me.PanelEx1, System.Windows.Forms.Control).ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        CType(Me.sprD,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprD_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel2.ResumeLayout(false)
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        CType(Me.sprG2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.sprG2_Sheet1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnSeach As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprD As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprD_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optE2_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optE2_0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optE1_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optE1_0 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents sprG2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprG2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBigo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents lblBscode As System.Windows.Forms.Label
End Class
