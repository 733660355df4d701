<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKardexHistory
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKardexHistory))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.sprKardex = New FarPoint.Win.Spread.FpSpread()
        Me.sprKardex_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.PanelEx1.SuspendLayout()
        CType(Me.sprKardex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprKardex_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(446, 36)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 8
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = CType(3, DevComponents.DotNetBar.eButtonColor)
        Me.btnExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnExit.Location = New System.Drawing.Point(368, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(75, 27)
        Me.btnExit.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnExit.Symbol = ChrW(&HF011)
        Me.btnExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnExit.SymbolSize = 15.0!
        Me.btnExit.TabIndex = 97
        Me.btnExit.Text = "종료"
        '
        'sprKardex
        '
        Me.sprKardex.AccessibleDescription = ""
        Me.sprKardex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprKardex.FocusRenderer = FlatFocusIndicatorRenderer1
        Me.sprKardex.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprKardex.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprKardex.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprKardex.HorizontalScrollBar.TabIndex = 24
        Me.sprKardex.Location = New System.Drawing.Point(0, 36)
        Me.sprKardex.Name = "sprKardex"
        Me.sprKardex.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprKardex_Sheet1})
        Me.sprKardex.Size = New System.Drawing.Size(446, 469)
        Me.sprKardex.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprKardex.TabIndex = 12
        Me.sprKardex.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprKardex.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprKardex.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.sprKardex.VerticalScrollBar.TabIndex = 25
        '
        'sprKardex_Sheet1
        '
        Me.sprKardex_Sheet1.Reset()
        Me.sprKardex_Sheet1.SheetName = "Sheet1"
        Me.sprKardex_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprKardex_Sheet1.ColumnCount = 2
        Me.sprKardex_Sheet1.RowCount = 1
        Me.sprKardex_Sheet1.RowHeader.ColumnCount = 0
        Me.sprKardex_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprKardex_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprKardex_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "작성일자"
        Me.sprKardex_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "비고"
        Me.sprKardex_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprKardex_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.Columns.Get(0).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprKardex_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprKardex_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprKardex_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprKardex_Sheet1.Columns.Get(0).Label = "작성일자"
        Me.sprKardex_Sheet1.Columns.Get(0).Locked = True
        Me.sprKardex_Sheet1.Columns.Get(0).Tag = "작성일자"
        Me.sprKardex_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprKardex_Sheet1.Columns.Get(0).Width = 75.0!
        Me.sprKardex_Sheet1.Columns.Get(1).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        TextCellType1.Multiline = True
        TextCellType1.ReadOnly = True
        TextCellType1.WordWrap = True
        Me.sprKardex_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprKardex_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("굴림", 9.0!)
        Me.sprKardex_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprKardex_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprKardex_Sheet1.Columns.Get(1).Label = "비고"
        Me.sprKardex_Sheet1.Columns.Get(1).Locked = False
        Me.sprKardex_Sheet1.Columns.Get(1).Tag = "비고"
        Me.sprKardex_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Top
        Me.sprKardex_Sheet1.Columns.Get(1).Width = 350.0!
        Me.sprKardex_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprKardex_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprKardex_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        CType(Me.sprKardex_Sheet1.RowHeader.Columns.Default, FarPoint.Win.Spread.Column).Resizable = False
        Me.sprKardex_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprKardex_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprKardex_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.sprKardex_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprKardex_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprKardex_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmKardexHistory2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 505)
        Me.Controls.Add(Me.sprKardex)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKardexHistory2"
        Me.Text = "Kardex 비고 과거력"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.sprKardex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprKardex_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprKardex As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprKardex_Sheet1 As FarPoint.Win.Spread.SheetView
End Class
