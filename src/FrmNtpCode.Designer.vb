<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNtpCode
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
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer3 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer4 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer6 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer5 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer7 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer8 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer9 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedRowHeaderRenderer10 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer2 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedFocusIndicatorRenderer2 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer3 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim EnhancedScrollBarRenderer4 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CheckBoxCellType4 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim NumberCellType2 As FarPoint.Win.Spread.CellType.NumberCellType = New FarPoint.Win.Spread.CellType.NumberCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer11 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNtpCode))
        Me.Bar_MainMenu = New DevComponents.DotNetBar.Bar()
        Me.btn_mHome = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mCancel = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonItem()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.spr_mNtpcode = New FarPoint.Win.Spread.FpSpread()
        Me.spr_mNtpcode_처치코드 = New FarPoint.Win.Spread.SheetView()
        Me.spr_mNtpcode_약수가코드 = New FarPoint.Win.Spread.SheetView()
        Me.tabSeek = New DevComponents.DotNetBar.SuperTabStrip()
        Me.SuperTabItem1 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabItem2 = New DevComponents.DotNetBar.SuperTabItem()
        Me.PanelEx3 = New DevComponents.DotNetBar.PanelEx()
        Me.txt_SearchCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.com_SearchGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btn_popMenu1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popAllSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popSelectSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popAllDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popSelectDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popMenu2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popRowAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_popRowDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtSectionMyung = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.txtSection = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.spr_sNtpcode = New FarPoint.Win.Spread.FpSpread()
        Me.spr_sNtpcode_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.Bar_MainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_mNtpcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_mNtpcode_처치코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_mNtpcode_약수가코드, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabSeek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx3.SuspendLayout()
        Me.PanelEx2.SuspendLayout()
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.spr_sNtpcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_sNtpcode_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EnhancedRowHeaderRenderer1
        '
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer1"
        EnhancedRowHeaderRenderer1.PictureZoomEffect = False
        EnhancedRowHeaderRenderer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer1.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer2
        '
        EnhancedRowHeaderRenderer2.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer2.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer2.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer2.Name = "EnhancedRowHeaderRenderer2"
        EnhancedRowHeaderRenderer2.PictureZoomEffect = False
        EnhancedRowHeaderRenderer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer2.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer2.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer3
        '
        EnhancedRowHeaderRenderer3.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer3.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer3.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer3.Name = "EnhancedRowHeaderRenderer3"
        EnhancedRowHeaderRenderer3.PictureZoomEffect = False
        EnhancedRowHeaderRenderer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer3.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer3.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer4
        '
        EnhancedRowHeaderRenderer4.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer4.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer4.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer4.Name = "EnhancedRowHeaderRenderer4"
        EnhancedRowHeaderRenderer4.PictureZoomEffect = False
        EnhancedRowHeaderRenderer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer4.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer4.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer6
        '
        EnhancedRowHeaderRenderer6.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer6.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer6.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer6.Name = "EnhancedRowHeaderRenderer6"
        EnhancedRowHeaderRenderer6.PictureZoomEffect = False
        EnhancedRowHeaderRenderer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer6.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer6.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer5
        '
        EnhancedRowHeaderRenderer5.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer5.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer5.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer5.Name = "EnhancedRowHeaderRenderer5"
        EnhancedRowHeaderRenderer5.PictureZoomEffect = False
        EnhancedRowHeaderRenderer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer5.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer5.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer7
        '
        EnhancedRowHeaderRenderer7.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer7.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer7.Name = "EnhancedRowHeaderRenderer7"
        EnhancedRowHeaderRenderer7.PictureZoomEffect = False
        EnhancedRowHeaderRenderer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer7.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer7.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer8
        '
        EnhancedRowHeaderRenderer8.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer8.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer8.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer8.Name = "EnhancedRowHeaderRenderer8"
        EnhancedRowHeaderRenderer8.PictureZoomEffect = False
        EnhancedRowHeaderRenderer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer8.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer8.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer9
        '
        EnhancedRowHeaderRenderer9.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer9.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer9.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer9.Name = "EnhancedRowHeaderRenderer9"
        EnhancedRowHeaderRenderer9.PictureZoomEffect = False
        EnhancedRowHeaderRenderer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer9.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer9.ZoomFactor = 1!
        '
        'EnhancedRowHeaderRenderer10
        '
        EnhancedRowHeaderRenderer10.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer10.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer10.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer10.Name = "EnhancedRowHeaderRenderer10"
        EnhancedRowHeaderRenderer10.PictureZoomEffect = False
        EnhancedRowHeaderRenderer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer10.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer10.ZoomFactor = 1!
        '
        'Bar_MainMenu
        '
        Me.Bar_MainMenu.AntiAlias = True
        Me.Bar_MainMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar_MainMenu.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.Bar_MainMenu.IsMaximized = False
        Me.Bar_MainMenu.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_mHome, Me.btn_mSave, Me.btn_mDelete, Me.btn_mCancel, Me.btn_mExit})
        Me.Bar_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.Bar_MainMenu.Name = "Bar_MainMenu"
        Me.Bar_MainMenu.Size = New System.Drawing.Size(958, 52)
        Me.Bar_MainMenu.Stretch = True
        Me.Bar_MainMenu.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar_MainMenu.TabIndex = 1
        Me.Bar_MainMenu.TabStop = False
        Me.Bar_MainMenu.Text = "Bar1"
        '
        'btn_mHome
        '
        Me.btn_mHome.ImagePaddingHorizontal = 30
        Me.btn_mHome.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mHome.Name = "btn_mHome"
        Me.btn_mHome.Symbol = ""
        Me.btn_mHome.Text = "홈"
        Me.btn_mHome.Visible = False
        '
        'btn_mSave
        '
        Me.btn_mSave.ImagePaddingHorizontal = 30
        Me.btn_mSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Symbol = ""
        Me.btn_mSave.Text = "저장"
        '
        'btn_mDelete
        '
        Me.btn_mDelete.ImagePaddingHorizontal = 30
        Me.btn_mDelete.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mDelete.Name = "btn_mDelete"
        Me.btn_mDelete.Symbol = ""
        Me.btn_mDelete.Text = "삭제"
        '
        'btn_mCancel
        '
        Me.btn_mCancel.ImagePaddingHorizontal = 30
        Me.btn_mCancel.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mCancel.Name = "btn_mCancel"
        Me.btn_mCancel.Symbol = ""
        Me.btn_mCancel.Text = "취소"
        '
        'btn_mExit
        '
        Me.btn_mExit.BeginGroup = True
        Me.btn_mExit.ImagePaddingHorizontal = 30
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Symbol = ""
        Me.btn_mExit.SymbolColor = System.Drawing.Color.Red
        Me.btn_mExit.Text = "종료"
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.spr_mNtpcode)
        Me.PanelEx1.Controls.Add(Me.tabSeek)
        Me.PanelEx1.Controls.Add(Me.PanelEx3)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelEx1.Location = New System.Drawing.Point(0, 52)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(305, 501)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 2
        Me.PanelEx1.Text = "PanelEx1"
        '
        'spr_mNtpcode
        '
        Me.spr_mNtpcode.AccessibleDescription = "spr_mNtpcode, 처치코드, Row 0, Column 0, "
        Me.spr_mNtpcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_mNtpcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_mNtpcode.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_mNtpcode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_mNtpcode.HorizontalScrollBar.Name = ""
        Me.spr_mNtpcode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_mNtpcode.HorizontalScrollBar.TabIndex = 1
        Me.spr_mNtpcode.Location = New System.Drawing.Point(0, 55)
        Me.spr_mNtpcode.Name = "spr_mNtpcode"
        Me.spr_mNtpcode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_mNtpcode_처치코드, Me.spr_mNtpcode_약수가코드})
        Me.spr_mNtpcode.Size = New System.Drawing.Size(305, 446)
        Me.spr_mNtpcode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_mNtpcode.TabIndex = 8
        Me.spr_mNtpcode.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.spr_mNtpcode.TabStripRatio = 0.762820512820513R
        Me.spr_mNtpcode.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_mNtpcode.VerticalScrollBar.Name = ""
        Me.spr_mNtpcode.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer2
        Me.spr_mNtpcode.VerticalScrollBar.TabIndex = 47
        '
        'spr_mNtpcode_처치코드
        '
        Me.spr_mNtpcode_처치코드.Reset()
        Me.spr_mNtpcode_처치코드.SheetName = "처치코드"
        Me.spr_mNtpcode_처치코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_mNtpcode_처치코드.ColumnCount = 2
        Me.spr_mNtpcode_처치코드.RowCount = 20
        Me.spr_mNtpcode_처치코드.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_mNtpcode_처치코드.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_mNtpcode_처치코드.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr_mNtpcode_처치코드.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_mNtpcode_처치코드.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_mNtpcode_처치코드.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.Columns.Get(0).Label = "코드"
        Me.spr_mNtpcode_처치코드.Columns.Get(0).Locked = True
        Me.spr_mNtpcode_처치코드.Columns.Get(0).Width = 80.0!
        Me.spr_mNtpcode_처치코드.Columns.Get(1).Label = "명칭"
        Me.spr_mNtpcode_처치코드.Columns.Get(1).Locked = True
        Me.spr_mNtpcode_처치코드.Columns.Get(1).Width = 165.0!
        Me.spr_mNtpcode_처치코드.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_mNtpcode_처치코드.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer8
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_mNtpcode_처치코드.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_mNtpcode_처치코드.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_mNtpcode_처치코드.RowHeader.Columns.Default.Resizable = False
        Me.spr_mNtpcode_처치코드.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_mNtpcode_처치코드.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_처치코드.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_처치코드.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_mNtpcode_처치코드.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_처치코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'spr_mNtpcode_약수가코드
        '
        Me.spr_mNtpcode_약수가코드.Reset()
        Me.spr_mNtpcode_약수가코드.SheetName = "약수가코드"
        Me.spr_mNtpcode_약수가코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_mNtpcode_약수가코드.ColumnCount = 2
        Me.spr_mNtpcode_약수가코드.RowCount = 20
        Me.spr_mNtpcode_약수가코드.ActiveColumnIndex = 1
        Me.spr_mNtpcode_약수가코드.ActiveRowIndex = 7
        Me.spr_mNtpcode_약수가코드.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_mNtpcode_약수가코드.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_mNtpcode_약수가코드.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.spr_mNtpcode_약수가코드.ColumnHeader.Cells.Get(0, 1).Value = "명칭"
        Me.spr_mNtpcode_약수가코드.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_mNtpcode_약수가코드.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.Columns.Get(0).Label = "코드"
        Me.spr_mNtpcode_약수가코드.Columns.Get(0).Width = 80.0!
        Me.spr_mNtpcode_약수가코드.Columns.Get(1).Label = "명칭"
        Me.spr_mNtpcode_약수가코드.Columns.Get(1).Width = 165.0!
        Me.spr_mNtpcode_약수가코드.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_mNtpcode_약수가코드.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer9
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_mNtpcode_약수가코드.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_mNtpcode_약수가코드.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_mNtpcode_약수가코드.RowHeader.Columns.Default.Resizable = False
        Me.spr_mNtpcode_약수가코드.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_mNtpcode_약수가코드.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_mNtpcode_약수가코드.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_mNtpcode_약수가코드.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_mNtpcode_약수가코드.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_mNtpcode_약수가코드.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'tabSeek
        '
        Me.tabSeek.AutoSelectAttachedControl = False
        '
        '
        '
        Me.tabSeek.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.tabSeek.ContainerControlProcessDialogKey = True
        '
        '
        '
        Me.tabSeek.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabSeek.ControlBox.MenuBox.Name = ""
        Me.tabSeek.ControlBox.Name = ""
        Me.tabSeek.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabSeek.ControlBox.MenuBox, Me.tabSeek.ControlBox.CloseBox})
        Me.tabSeek.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabSeek.Location = New System.Drawing.Point(0, 27)
        Me.tabSeek.Name = "tabSeek"
        Me.tabSeek.ReorderTabsEnabled = True
        Me.tabSeek.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tabSeek.SelectedTabIndex = 0
        Me.tabSeek.Size = New System.Drawing.Size(305, 28)
        Me.tabSeek.TabCloseButtonHot = Nothing
        Me.tabSeek.TabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.tabSeek.TabIndex = 7
        Me.tabSeek.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.SuperTabItem1, Me.SuperTabItem2})
        Me.tabSeek.Text = "SuperTabStrip1"
        '
        'SuperTabItem1
        '
        Me.SuperTabItem1.GlobalItem = False
        Me.SuperTabItem1.Name = "SuperTabItem1"
        Me.SuperTabItem1.Text = "처치코드"
        '
        'SuperTabItem2
        '
        Me.SuperTabItem2.GlobalItem = False
        Me.SuperTabItem2.Name = "SuperTabItem2"
        Me.SuperTabItem2.Text = "약수가코드"
        '
        'PanelEx3
        '
        Me.PanelEx3.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx3.Controls.Add(Me.txt_SearchCode)
        Me.PanelEx3.Controls.Add(Me.com_SearchGubun)
        Me.PanelEx3.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx3.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx3.Name = "PanelEx3"
        Me.PanelEx3.Size = New System.Drawing.Size(305, 27)
        Me.PanelEx3.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx3.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx3.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx3.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx3.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx3.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx3.Style.GradientAngle = 90
        Me.PanelEx3.TabIndex = 3
        Me.PanelEx3.Text = "PanelEx3"
        '
        'txt_SearchCode
        '
        '
        '
        '
        Me.txt_SearchCode.Border.Class = "TextBoxBorder"
        Me.txt_SearchCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_SearchCode.ButtonCustom.Symbol = ""
        Me.txt_SearchCode.ButtonCustom.Visible = True
        Me.txt_SearchCode.Location = New System.Drawing.Point(80, 3)
        Me.txt_SearchCode.Name = "txt_SearchCode"
        Me.txt_SearchCode.PreventEnterBeep = True
        Me.txt_SearchCode.Size = New System.Drawing.Size(219, 21)
        Me.txt_SearchCode.TabIndex = 3
        '
        'com_SearchGubun
        '
        Me.com_SearchGubun.DisplayMember = "Text"
        Me.com_SearchGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_SearchGubun.FormattingEnabled = True
        Me.com_SearchGubun.ItemHeight = 15
        Me.com_SearchGubun.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.com_SearchGubun.Location = New System.Drawing.Point(3, 3)
        Me.com_SearchGubun.Name = "com_SearchGubun"
        Me.com_SearchGubun.Size = New System.Drawing.Size(78, 21)
        Me.com_SearchGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_SearchGubun.TabIndex = 2
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "1. 명칭"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "2. 코드"
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.ContextMenuBar1)
        Me.PanelEx2.Controls.Add(Me.Panel1)
        Me.PanelEx2.Controls.Add(Me.spr_sNtpcode)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(305, 52)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(653, 501)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 6
        Me.PanelEx2.Text = "PanelEx2"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.AntiAlias = True
        Me.ContextMenuBar1.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.ContextMenuBar1.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.ContextMenuBar1.IsMaximized = False
        Me.ContextMenuBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_popMenu1, Me.btn_popMenu2})
        Me.ContextMenuBar1.Location = New System.Drawing.Point(198, 46)
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(231, 27)
        Me.ContextMenuBar1.Stretch = True
        Me.ContextMenuBar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.ContextMenuBar1.TabIndex = 1
        Me.ContextMenuBar1.TabStop = False
        Me.ContextMenuBar1.Text = "ContextMenuBar1"
        '
        'btn_popMenu1
        '
        Me.btn_popMenu1.AutoExpandOnClick = True
        Me.btn_popMenu1.Name = "btn_popMenu1"
        Me.btn_popMenu1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_popAllSave, Me.btn_popSelectSave, Me.btn_popAllDelete, Me.btn_popSelectDelete})
        Me.btn_popMenu1.Text = "저장삭제"
        '
        'btn_popAllSave
        '
        Me.btn_popAllSave.Name = "btn_popAllSave"
        Me.btn_popAllSave.Text = "전체저장"
        '
        'btn_popSelectSave
        '
        Me.btn_popSelectSave.Name = "btn_popSelectSave"
        Me.btn_popSelectSave.Text = "선택저장"
        '
        'btn_popAllDelete
        '
        Me.btn_popAllDelete.BeginGroup = True
        Me.btn_popAllDelete.Name = "btn_popAllDelete"
        Me.btn_popAllDelete.Text = "전체삭제"
        '
        'btn_popSelectDelete
        '
        Me.btn_popSelectDelete.Name = "btn_popSelectDelete"
        Me.btn_popSelectDelete.Text = "선택삭제"
        '
        'btn_popMenu2
        '
        Me.btn_popMenu2.AutoExpandOnClick = True
        Me.btn_popMenu2.Name = "btn_popMenu2"
        Me.btn_popMenu2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_popRowAdd, Me.btn_popRowDelete})
        Me.btn_popMenu2.Text = "Row추가삭제"
        '
        'btn_popRowAdd
        '
        Me.btn_popRowAdd.Name = "btn_popRowAdd"
        Me.btn_popRowAdd.Text = "Row 추가"
        '
        'btn_popRowDelete
        '
        Me.btn_popRowDelete.Name = "btn_popRowDelete"
        Me.btn_popRowDelete.Text = "Row 삭제"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtSectionMyung)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Controls.Add(Me.txtSection)
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(653, 27)
        Me.Panel1.TabIndex = 2
        '
        'txtSectionMyung
        '
        Me.txtSectionMyung.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSectionMyung.Border.Class = "TextBoxBorder"
        Me.txtSectionMyung.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSectionMyung.Location = New System.Drawing.Point(170, 3)
        Me.txtSectionMyung.Name = "txtSectionMyung"
        Me.txtSectionMyung.PreventEnterBeep = True
        Me.txtSectionMyung.Size = New System.Drawing.Size(471, 21)
        Me.txtSectionMyung.TabIndex = 3
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX2.Location = New System.Drawing.Point(106, 2)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(61, 24)
        Me.LabelX2.TabIndex = 2
        Me.LabelX2.Text = "구분명칭"
        '
        'txtSection
        '
        Me.txtSection.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSection.Border.Class = "TextBoxBorder"
        Me.txtSection.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSection.Location = New System.Drawing.Point(57, 3)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.PreventEnterBeep = True
        Me.txtSection.Size = New System.Drawing.Size(43, 21)
        Me.txtSection.TabIndex = 1
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LabelX1.Location = New System.Drawing.Point(15, 2)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(39, 24)
        Me.LabelX1.TabIndex = 0
        Me.LabelX1.Text = "구분"
        '
        'spr_sNtpcode
        '
        Me.spr_sNtpcode.AccessibleDescription = "spr_sNtpcode, Sheet1, Row 0, Column 0, "
        Me.spr_sNtpcode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_sNtpcode.EditModeReplace = True
        Me.spr_sNtpcode.FocusRenderer = EnhancedFocusIndicatorRenderer2
        Me.spr_sNtpcode.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_sNtpcode.HorizontalScrollBar.Name = ""
        Me.spr_sNtpcode.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer3
        Me.spr_sNtpcode.HorizontalScrollBar.TabIndex = 26
        Me.spr_sNtpcode.Location = New System.Drawing.Point(0, 27)
        Me.spr_sNtpcode.Name = "spr_sNtpcode"
        Me.spr_sNtpcode.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_sNtpcode_Sheet1})
        Me.spr_sNtpcode.Size = New System.Drawing.Size(653, 474)
        Me.spr_sNtpcode.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_sNtpcode.TabIndex = 0
        Me.spr_sNtpcode.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_sNtpcode.VerticalScrollBar.Name = ""
        Me.spr_sNtpcode.VerticalScrollBar.Renderer = EnhancedScrollBarRenderer4
        Me.spr_sNtpcode.VerticalScrollBar.TabIndex = 27
        '
        'spr_sNtpcode_Sheet1
        '
        Me.spr_sNtpcode_Sheet1.Reset()
        Me.spr_sNtpcode_Sheet1.SheetName = "Sheet1"
        Me.spr_sNtpcode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_sNtpcode_Sheet1.ColumnCount = 7
        Me.spr_sNtpcode_Sheet1.RowCount = 50
        Me.spr_sNtpcode_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_sNtpcode_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_sNtpcode_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "시행코드"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "시행명칭"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "F"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "약수가코드"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "약수가명칭"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "용량"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "등록자"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_sNtpcode_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).Label = "시행코드"
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).Locked = False
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).Tag = "시행코드"
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(0).Width = 63.0!
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).Label = "시행명칭"
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).Locked = False
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).Tag = "시행명칭"
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(1).Width = 191.0!
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).CellType = CheckBoxCellType4
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).Label = "F"
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).Tag = "F"
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(2).Width = 20.0!
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).Label = "약수가코드"
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).Tag = "약수가코드"
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(3).Width = 67.0!
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).Label = "약수가명칭"
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).Tag = "약수가명칭"
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(4).Width = 195.0!
        NumberCellType2.DecimalPlaces = 4
        NumberCellType2.MaximumValue = 10000000.0R
        NumberCellType2.MinimumValue = -10000000.0R
        NumberCellType2.ShrinkToFit = True
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).CellType = NumberCellType2
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).Label = "용량"
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).Tag = "용량"
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(5).Width = 72.0!
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).CellType = TextCellType5
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).Label = "등록자"
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).Tag = "등록자"
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.Columns.Get(6).Width = 57.0!
        Me.spr_sNtpcode_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_sNtpcode_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer11.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer11.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer11.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer11.Name = ""
        EnhancedRowHeaderRenderer11.PictureZoomEffect = False
        EnhancedRowHeaderRenderer11.RightToLeft = System.Windows.Forms.RightToLeft.No
        EnhancedRowHeaderRenderer11.TextRotationAngle = 0R
        EnhancedRowHeaderRenderer11.ZoomFactor = 1!
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer11
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_sNtpcode_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Me.spr_sNtpcode_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_sNtpcode_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_sNtpcode_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_sNtpcode_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_sNtpcode_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.spr_sNtpcode_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_sNtpcode_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_sNtpcode_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmNtpCode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(958, 553)
        Me.Controls.Add(Me.PanelEx2)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.Bar_MainMenu)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNtpCode"
        Me.Text = "처치코드등록"
        CType(Me.Bar_MainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr_mNtpcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_mNtpcode_처치코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_mNtpcode_약수가코드, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabSeek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        CType(Me.ContextMenuBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.spr_sNtpcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_sNtpcode_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Bar_MainMenu As DevComponents.DotNetBar.Bar
    Friend WithEvents btn_mHome As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents spr_sNtpcode As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_sNtpcode_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_mNtpcode As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_mNtpcode_처치코드 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_mNtpcode_약수가코드 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabSeek As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt_SearchCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents com_SearchGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents btn_popMenu1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popAllSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popSelectSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popAllDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popSelectDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popMenu2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popRowAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_popRowDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtSectionMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSection As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
