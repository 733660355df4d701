Partial Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim EnhancedFocusIndicatorRenderer1 As FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer = New FarPoint.Win.Spread.EnhancedFocusIndicatorRenderer()
        Dim EnhancedScrollBarRenderer1 As FarPoint.Win.Spread.EnhancedScrollBarRenderer = New FarPoint.Win.Spread.EnhancedScrollBarRenderer()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBatchPickup))
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim EnhancedRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer = New FarPoint.Win.Spread.CellType.EnhancedRowHeaderRenderer()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.spr_Pickup = New FarPoint.Win.Spread.FpSpread()
        Me.spr_Pickup_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Bar = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.com_Code = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX11 = New DevComponents.DotNetBar.LabelX()
        Me.stPnlPState = New DevExpress.Utils.Layout.StackPanel()
        Me.chkPState1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkPState6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX10 = New DevComponents.DotNetBar.LabelX()
        Me.btn1Month = New DevComponents.DotNetBar.ButtonX()
        Me.btn7Day = New DevComponents.DotNetBar.ButtonX()
        Me.btn1Day = New DevComponents.DotNetBar.ButtonX()
        Me.MenuBar = New DevComponents.DotNetBar.ContextMenuBar()
        Me.btnDC = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDC0 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDc1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDC2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPickup = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPickup1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPickup0 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPickup2 = New DevComponents.DotNetBar.ButtonItem()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.com_saup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lab_saup = New DevComponents.DotNetBar.LabelX()
        Me.btn_mSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mExit = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mPrint = New DevComponents.DotNetBar.ButtonX()
        Me.btn_mSave = New DevComponents.DotNetBar.ButtonX()
        Me.chk_ChartAll = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.chk_OrderDay = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_DClist = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel3 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.chk_Type6 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type5 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type4 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chk_Type1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel2 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_handling2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_handling0 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_handling1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.GroupPanel1 = New DevComponents.DotNetBar.Controls.GroupPanel()
        Me.rb_sort3 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort1 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.rb_sort2 = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.txt_suName = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txt_chart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.dt_eYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dt_sYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.com_jinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.com_group = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX9 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PanelEx1.SuspendLayout()
        CType(Me.spr_Pickup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_Pickup_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEx2.SuspendLayout()
        CType(Me.stPnlPState, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stPnlPState.SuspendLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'PanelEx1
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.spr_Pickup)
        Me.PanelEx1.Controls.Add(Me.Bar)
        Me.PanelEx1.Controls.Add(Me.PanelEx2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1280, 930)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 56
        'spr_Pickup
        Me.spr_Pickup.AccessibleDescription = "spr_PickupPrint, Sheet1, Row 0, Column 0, "
        Me.spr_Pickup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.spr_Pickup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr_Pickup.FocusRenderer = EnhancedFocusIndicatorRenderer1
        Me.spr_Pickup.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.spr_Pickup.HorizontalScrollBar.Name = ""
        Me.spr_Pickup.HorizontalScrollBar.Renderer = EnhancedScrollBarRenderer1
        Me.spr_Pickup.Location = New System.Drawing.Point(0, 102)
        Me.spr_Pickup.Name = "spr_Pickup"
        Me.spr_Pickup.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_Pickup_Sheet1})
        Me.spr_Pickup.Size = New System.Drawing.Size(1280, 810)
        Me.spr_Pickup.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2007
        Me.spr_Pickup.TabIndex = 75
        'spr_Pickup_Sheet1
        Me.spr_Pickup_Sheet1.Reset()
        Me.spr_Pickup_Sheet1.SheetName = "Sheet1"
        Me.spr_Pickup_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_Pickup_Sheet1.ColumnCount = 20
        Me.spr_Pickup_Sheet1.RowCount = 50
        Me.spr_Pickup_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_Pickup_Sheet1.Cells.Get(0, 11).Value = 0
        Me.spr_Pickup_Sheet1.Cells.Get(1, 11).Value = 0
        Me.spr_Pickup_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterEnhanced"
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "병실"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "차트번호"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "성별/나이"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "코드"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "명칭"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "일투"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "D"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "총"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "용법"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "참고사항"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "P"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "D/C"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "오더일자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 14).Value = "시작일자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 15).Value = "접수자"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 16).Value = "접수일시"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 17).Value = "PulAuto"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 18).Value = "OldPickup"
        Me.spr_Pickup_Sheet1.ColumnHeader.Cells.Get(0, 19).Value = "구"
        Me.spr_Pickup_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderEnhanced"
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(0).Label = "병실"
        Me.spr_Pickup_Sheet1.Columns.Get(0).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(0).Tag = "병실"
        Me.spr_Pickup_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(0).Width = 82.0!
        Me.spr_Pickup_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(1).Label = "차트번호"
        Me.spr_Pickup_Sheet1.Columns.Get(1).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(1).Tag = "차트번호"
        Me.spr_Pickup_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(1).Width = 92.0!
        Me.spr_Pickup_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(2).Label = "수진자"
        Me.spr_Pickup_Sheet1.Columns.Get(2).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(2).Tag = "수진자"
        Me.spr_Pickup_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(2).Width = 92.0!
        Me.spr_Pickup_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(3).Label = "성별/나이"
        Me.spr_Pickup_Sheet1.Columns.Get(3).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(3).Tag = "성별/나이"
        Me.spr_Pickup_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(3).Width = 62.0!
        Me.spr_Pickup_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(4).Label = "코드"
        Me.spr_Pickup_Sheet1.Columns.Get(4).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(4).Tag = "코드"
        Me.spr_Pickup_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(4).Width = 87.0!
        Me.spr_Pickup_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(5).Label = "명칭"
        Me.spr_Pickup_Sheet1.Columns.Get(5).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(5).Tag = "명칭"
        Me.spr_Pickup_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(5).Width = 256.0!
        Me.spr_Pickup_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(6).Label = "일투"
        Me.spr_Pickup_Sheet1.Columns.Get(6).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(6).Tag = "일투"
        Me.spr_Pickup_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(6).Width = 51.0!
        Me.spr_Pickup_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(7).Label = "D"
        Me.spr_Pickup_Sheet1.Columns.Get(7).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(7).Tag = "D"
        Me.spr_Pickup_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(7).Width = 23.0!
        Me.spr_Pickup_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.spr_Pickup_Sheet1.Columns.Get(8).Label = "총"
        Me.spr_Pickup_Sheet1.Columns.Get(8).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(8).Tag = "총"
        Me.spr_Pickup_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(8).Width = 31.0!
        Me.spr_Pickup_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(9).Label = "용법"
        Me.spr_Pickup_Sheet1.Columns.Get(9).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(9).Tag = "용법"
        Me.spr_Pickup_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(9).Width = 103.0!
        Me.spr_Pickup_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(10).Label = "참고사항"
        Me.spr_Pickup_Sheet1.Columns.Get(10).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(10).Tag = "참고사항"
        Me.spr_Pickup_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(10).Width = 173.0!
        CheckBoxCellType1.Picture.False = CType(resources.GetObject("resource.False"), System.Drawing.Image)
        CheckBoxCellType1.Picture.Indeterminate = CType(resources.GetObject("resource.Indeterminate"), System.Drawing.Image)
        CheckBoxCellType1.Picture.True = CType(resources.GetObject("resource.True"), System.Drawing.Image)
        CheckBoxCellType1.ThreeState = True
        Me.spr_Pickup_Sheet1.Columns.Get(11).CellType = CheckBoxCellType1
        Me.spr_Pickup_Sheet1.Columns.Get(11).Label = "P"
        Me.spr_Pickup_Sheet1.Columns.Get(11).Tag = "P"
        Me.spr_Pickup_Sheet1.Columns.Get(11).Width = 18.0!
        Me.spr_Pickup_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.spr_Pickup_Sheet1.Columns.Get(12).CellType = TextCellType1
        Me.spr_Pickup_Sheet1.Columns.Get(12).ForeColor = System.Drawing.Color.Red
        Me.spr_Pickup_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.spr_Pickup_Sheet1.Columns.Get(12).Label = "D/C"
        Me.spr_Pickup_Sheet1.Columns.Get(12).Tag = "D/C"
        Me.spr_Pickup_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(12).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(12).Width = 81.0!
        Me.spr_Pickup_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(13).Label = "오더일자"
        Me.spr_Pickup_Sheet1.Columns.Get(13).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(13).Tag = "오더일자"
        Me.spr_Pickup_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(13).Width = 88.0!
        Me.spr_Pickup_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(14).Label = "시작일자"
        Me.spr_Pickup_Sheet1.Columns.Get(14).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(14).Tag = "시작일자"
        Me.spr_Pickup_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(14).Width = 88.0!
        Me.spr_Pickup_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(15).Label = "접수자"
        Me.spr_Pickup_Sheet1.Columns.Get(15).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(15).Tag = "접수자"
        Me.spr_Pickup_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(16).Label = "접수일시"
        Me.spr_Pickup_Sheet1.Columns.Get(16).Locked = True
        Me.spr_Pickup_Sheet1.Columns.Get(16).Tag = "접수일시"
        Me.spr_Pickup_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.Columns.Get(16).Width = 92.0!
        Me.spr_Pickup_Sheet1.Columns.Get(17).Label = "PulAuto"
        Me.spr_Pickup_Sheet1.Columns.Get(17).Tag = "PulAuto"
        Me.spr_Pickup_Sheet1.Columns.Get(17).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(18).Label = "OldPickup"
        Me.spr_Pickup_Sheet1.Columns.Get(18).Tag = "OldPickup"
        Me.spr_Pickup_Sheet1.Columns.Get(18).Visible = False
        Me.spr_Pickup_Sheet1.Columns.Get(19).Label = "구"
        Me.spr_Pickup_Sheet1.Columns.Get(19).Tag = "구"
        Me.spr_Pickup_Sheet1.Columns.Get(19).Visible = False
        Me.spr_Pickup_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarEnhanced"
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.FromArgb(CType(CType(228, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderEnhanced"
        EnhancedRowHeaderRenderer1.BackColor = System.Drawing.SystemColors.Control
        EnhancedRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        EnhancedRowHeaderRenderer1.ForeColor = System.Drawing.SystemColors.ControlText
        EnhancedRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        EnhancedRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        EnhancedRowHeaderRenderer1.Name = "EnhancedRowHeaderRenderer17"
        EnhancedRowHeaderRenderer1.TextRotationAngle = 0.0R
        EnhancedRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.Renderer = EnhancedRowHeaderRenderer1
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_Pickup_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.GrayAreaBackColor = System.Drawing.Color.White
        Me.spr_Pickup_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.spr_Pickup_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderEnhanced"
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_Pickup_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_Pickup_Sheet1.SheetCornerStyle.Locked = False
        Me.spr_Pickup_Sheet1.SheetCornerStyle.Parent = "CornerEnhanced"
        Me.spr_Pickup_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.spr_Pickup_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_Pickup_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        'Bar
        Me.Bar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Bar.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar.Location = New System.Drawing.Point(0, 912)
        Me.Bar.Name = "Bar"
        Me.Bar.Size = New System.Drawing.Size(1280, 18)
        Me.Bar.TabIndex = 83
        Me.Bar.Text = "ProgressBarX1"
        'PanelEx2
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx2.Controls.Add(Me.com_Code)
        Me.PanelEx2.Controls.Add(Me.LabelX11)
        Me.PanelEx2.Controls.Add(Me.stPnlPState)
        Me.PanelEx2.Controls.Add(Me.LabelX10)
        Me.PanelEx2.Controls.Add(Me.btn1Month)
        Me.PanelEx2.Controls.Add(Me.btn7Day)
        Me.PanelEx2.Controls.Add(Me.btn1Day)
        Me.PanelEx2.Controls.Add(Me.MenuBar)
        Me.PanelEx2.Controls.Add(Me.com_bydong2)
        Me.PanelEx2.Controls.Add(Me.com_saup)
        Me.PanelEx2.Controls.Add(Me.lab_saup)
        Me.PanelEx2.Controls.Add(Me.btn_mSearch)
        Me.PanelEx2.Controls.Add(Me.btn_mExit)
        Me.PanelEx2.Controls.Add(Me.btn_mPrint)
        Me.PanelEx2.Controls.Add(Me.btn_mSave)
        Me.PanelEx2.Controls.Add(Me.chk_ChartAll)
        Me.PanelEx2.Controls.Add(Me.LabelX7)
        Me.PanelEx2.Controls.Add(Me.chk_OrderDay)
        Me.PanelEx2.Controls.Add(Me.chk_DClist)
        Me.PanelEx2.Controls.Add(Me.GroupPanel3)
        Me.PanelEx2.Controls.Add(Me.GroupPanel2)
        Me.PanelEx2.Controls.Add(Me.GroupPanel1)
        Me.PanelEx2.Controls.Add(Me.txt_suName)
        Me.PanelEx2.Controls.Add(Me.txt_chart)
        Me.PanelEx2.Controls.Add(Me.dt_eYmd)
        Me.PanelEx2.Controls.Add(Me.dt_sYmd)
        Me.PanelEx2.Controls.Add(Me.com_jinchal)
        Me.PanelEx2.Controls.Add(Me.LabelX5)
        Me.PanelEx2.Controls.Add(Me.LabelX4)
        Me.PanelEx2.Controls.Add(Me.com_group)
        Me.PanelEx2.Controls.Add(Me.LabelX9)
        Me.PanelEx2.Controls.Add(Me.LabelX8)
        Me.PanelEx2.Controls.Add(Me.LabelX2)
        Me.PanelEx2.Controls.Add(Me.LabelX3)
        Me.PanelEx2.Controls.Add(Me.com_bydong)
        Me.PanelEx2.Controls.Add(Me.LabelX1)
        Me.PanelEx2.Controls.Add(Me.LabelX6)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx2.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(1280, 102)
        Me.PanelEx2.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx2.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx2.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.TabIndex = 0
        'com_Code
        Me.com_Code.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.com_Code.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_Code.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_Code.DropDownHeight = 150
        Me.com_Code.DropDownWidth = 400
        Me.com_Code.FormattingEnabled = True
        Me.com_Code.IntegralHeight = False
        Me.com_Code.ItemHeight = 16
        Me.com_Code.Location = New System.Drawing.Point(760, 48)
        Me.com_Code.Name = "com_Code"
        Me.com_Code.Size = New System.Drawing.Size(162, 22)
        Me.com_Code.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_Code.TabIndex = 128
        'LabelX11
        Me.LabelX11.AutoSize = True
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.FontBold = True
        Me.LabelX11.ForeColor = System.Drawing.Color.Black
        Me.LabelX11.Location = New System.Drawing.Point(700, 49)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(54, 18)
        Me.LabelX11.Symbol = ChrW(&HF0DA)
        Me.LabelX11.SymbolSize = 10.0!
        Me.LabelX11.TabIndex = 127
        Me.LabelX11.Text = "코드"
        'stPnlPState
        Me.stPnlPState.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.stPnlPState.Appearance.BorderColor = System.Drawing.Color.Black
        Me.stPnlPState.Appearance.Options.UseBackColor = True
        Me.stPnlPState.Appearance.Options.UseBorderColor = True
        Me.stPnlPState.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.stPnlPState.Controls.Add(Me.chkPState1)
        Me.stPnlPState.Controls.Add(Me.chkPState2)
        Me.stPnlPState.Controls.Add(Me.chkPState3)
        Me.stPnlPState.Controls.Add(Me.chkPState4)
        Me.stPnlPState.Controls.Add(Me.chkPState5)
        Me.stPnlPState.Controls.Add(Me.chkPState6)
        Me.stPnlPState.Location = New System.Drawing.Point(271, 2)
        Me.stPnlPState.Name = "stPnlPState"
        Me.stPnlPState.Size = New System.Drawing.Size(426, 24)
        Me.stPnlPState.TabIndex = 126
        'chkPState1
        Me.chkPState1.AutoSize = True
        Me.chkPState1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState1.Enabled = False
        Me.chkPState1.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState1.Location = New System.Drawing.Point(3, 4)
        Me.chkPState1.Name = "chkPState1"
        Me.chkPState1.Size = New System.Drawing.Size(43, 16)
        Me.chkPState1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState1.TabIndex = 66
        Me.chkPState1.Text = "P1"
        'chkPState2
        Me.chkPState2.AutoSize = True
        Me.chkPState2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState2.Enabled = False
        Me.chkPState2.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState2.Location = New System.Drawing.Point(52, 4)
        Me.chkPState2.Name = "chkPState2"
        Me.chkPState2.Size = New System.Drawing.Size(43, 16)
        Me.chkPState2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState2.TabIndex = 67
        Me.chkPState2.Text = "P2"
        'chkPState3
        Me.chkPState3.AutoSize = True
        Me.chkPState3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState3.Enabled = False
        Me.chkPState3.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState3.Location = New System.Drawing.Point(101, 4)
        Me.chkPState3.Name = "chkPState3"
        Me.chkPState3.Size = New System.Drawing.Size(43, 16)
        Me.chkPState3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState3.TabIndex = 68
        Me.chkPState3.Text = "P3"
        'chkPState4
        Me.chkPState4.AutoSize = True
        Me.chkPState4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState4.Enabled = False
        Me.chkPState4.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState4.Location = New System.Drawing.Point(150, 4)
        Me.chkPState4.Name = "chkPState4"
        Me.chkPState4.Size = New System.Drawing.Size(43, 16)
        Me.chkPState4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState4.TabIndex = 69
        Me.chkPState4.Text = "P4"
        'chkPState5
        Me.chkPState5.AutoSize = True
        Me.chkPState5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState5.Enabled = False
        Me.chkPState5.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState5.Location = New System.Drawing.Point(199, 4)
        Me.chkPState5.Name = "chkPState5"
        Me.chkPState5.Size = New System.Drawing.Size(43, 16)
        Me.chkPState5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState5.TabIndex = 70
        Me.chkPState5.Text = "P5"
        'chkPState6
        Me.chkPState6.AutoSize = True
        Me.chkPState6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkPState6.Enabled = False
        Me.chkPState6.Font = New System.Drawing.Font("굴림", 9.0!)
        Me.chkPState6.Location = New System.Drawing.Point(248, 4)
        Me.chkPState6.Name = "chkPState6"
        Me.chkPState6.Size = New System.Drawing.Size(43, 16)
        Me.chkPState6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkPState6.TabIndex = 71
        Me.chkPState6.Text = "P6"
        'LabelX10
        Me.LabelX10.AutoSize = True
        Me.LabelX10.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX10.FontBold = True
        Me.LabelX10.ForeColor = System.Drawing.Color.Black
        Me.LabelX10.Location = New System.Drawing.Point(187, 5)
        Me.LabelX10.Name = "LabelX10"
        Me.LabelX10.Size = New System.Drawing.Size(79, 18)
        Me.LabelX10.Symbol = ChrW(&HF0DA)
        Me.LabelX10.SymbolSize = 10.0!
        Me.LabelX10.TabIndex = 125
        Me.LabelX10.Text = "환자상태"
        'btn1Month
        Me.btn1Month.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1Month.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn1Month.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn1Month.Location = New System.Drawing.Point(430, 51)
        Me.btn1Month.Name = "btn1Month"
        Me.btn1Month.Size = New System.Drawing.Size(43, 19)
        Me.btn1Month.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn1Month.TabIndex = 124
        Me.btn1Month.Text = "월"
        Me.btn1Month.TextColor = System.Drawing.Color.White
        'btn7Day
        Me.btn7Day.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn7Day.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn7Day.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn7Day.Location = New System.Drawing.Point(384, 51)
        Me.btn7Day.Name = "btn7Day"
        Me.btn7Day.Size = New System.Drawing.Size(43, 19)
        Me.btn7Day.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn7Day.TabIndex = 123
        Me.btn7Day.Text = "주"
        Me.btn7Day.TextColor = System.Drawing.Color.White
        'btn1Day
        Me.btn1Day.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn1Day.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.btn1Day.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btn1Day.Location = New System.Drawing.Point(338, 51)
        Me.btn1Day.Name = "btn1Day"
        Me.btn1Day.Size = New System.Drawing.Size(43, 19)
        Me.btn1Day.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn1Day.TabIndex = 122
        Me.btn1Day.Text = "당일"
        Me.btn1Day.TextColor = System.Drawing.Color.White
        'MenuBar
        Me.MenuBar.AntiAlias = True
        Me.MenuBar.DockSide = DevComponents.DotNetBar.eDockSide.Document
        Me.MenuBar.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.MenuBar.IsMaximized = False
        Me.MenuBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDC, Me.btnPickup})
        Me.MenuBar.Location = New System.Drawing.Point(1050, 70)
        Me.MenuBar.Name = "MenuBar"
        Me.MenuBar.Size = New System.Drawing.Size(201, 24)
        Me.MenuBar.Stretch = True
        Me.MenuBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.MenuBar.TabIndex = 121
        Me.MenuBar.TabStop = False
        Me.MenuBar.Text = "ContextMenuBar1"
        'btnDC
        Me.btnDC.AutoExpandOnClick = True
        Me.btnDC.Name = "btnDC"
        Me.btnDC.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDC0, Me.btnDc1, Me.btnDC2})
        Me.btnDC.Text = "DC픽업"
        'btnDC0
        Me.btnDC0.Name = "btnDC0"
        Me.btnDC0.Text = "미처리"
        'btnDc1
        Me.btnDc1.Name = "btnDc1"
        Me.btnDc1.Text = "DC처방"
        'btnDC2
        Me.btnDC2.Name = "btnDC2"
        Me.btnDC2.Text = "처방착오"
        'btnPickup
        Me.btnPickup.AutoExpandOnClick = True
        Me.btnPickup.Name = "btnPickup"
        Me.btnPickup.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPickup1, Me.btnPickup0, Me.btnPickup2})
        Me.btnPickup.Text = "블럭픽업"
        'btnPickup1
        Me.btnPickup1.Name = "btnPickup1"
        Me.btnPickup1.Text = "픽업"
        'btnPickup0
        Me.btnPickup0.Name = "btnPickup0"
        Me.btnPickup0.Text = "픽업취소"
        'btnPickup2
        Me.btnPickup2.Name = "btnPickup2"
        Me.btnPickup2.Text = "Hold"
        'com_bydong2
        Me.com_bydong2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong2.DropDownHeight = 150
        Me.com_bydong2.DropDownWidth = 150
        Me.com_bydong2.FormattingEnabled = True
        Me.com_bydong2.IntegralHeight = False
        Me.com_bydong2.ItemHeight = 16
        Me.com_bydong2.Location = New System.Drawing.Point(182, 27)
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(100, 22)
        Me.com_bydong2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong2.TabIndex = 85
        'com_saup
        Me.com_saup.DisplayMember = "text"
        Me.com_saup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_saup.DropDownHeight = 150
        Me.com_saup.DropDownWidth = 150
        Me.com_saup.FormattingEnabled = True
        Me.com_saup.IntegralHeight = False
        Me.com_saup.ItemHeight = 16
        Me.com_saup.Location = New System.Drawing.Point(81, 4)
        Me.com_saup.Name = "com_saup"
        Me.com_saup.Size = New System.Drawing.Size(100, 22)
        Me.com_saup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_saup.TabIndex = 84
        'lab_saup
        Me.lab_saup.AutoSize = True
        Me.lab_saup.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lab_saup.FontBold = True
        Me.lab_saup.ForeColor = System.Drawing.Color.Black
        Me.lab_saup.Location = New System.Drawing.Point(6, 5)
        Me.lab_saup.Name = "lab_saup"
        Me.lab_saup.Size = New System.Drawing.Size(67, 18)
        Me.lab_saup.Symbol = ChrW(&HF0DA)
        Me.lab_saup.SymbolSize = 10.0!
        Me.lab_saup.TabIndex = 83
        Me.lab_saup.Text = "사업자"
        'btn_mSearch
        Me.btn_mSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btn_mSearch.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSearch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSearch.Location = New System.Drawing.Point(974, 5)
        Me.btn_mSearch.Name = "btn_mSearch"
        Me.btn_mSearch.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSearch.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSearch.Symbol = ChrW(&HF002)
        Me.btn_mSearch.SymbolSize = 15.0!
        Me.btn_mSearch.TabIndex = 76
        Me.btn_mSearch.Text = "조회"
        'btn_mExit
        Me.btn_mExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mExit.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btn_mExit.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mExit.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mExit.Location = New System.Drawing.Point(1202, 5)
        Me.btn_mExit.Name = "btn_mExit"
        Me.btn_mExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mExit.Size = New System.Drawing.Size(75, 45)
        Me.btn_mExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mExit.Symbol = ChrW(&HF011)
        Me.btn_mExit.SymbolColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_mExit.SymbolSize = 15.0!
        Me.btn_mExit.TabIndex = 79
        Me.btn_mExit.Text = "종료"
        'btn_mPrint
        Me.btn_mPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btn_mPrint.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mPrint.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mPrint.Location = New System.Drawing.Point(1126, 5)
        Me.btn_mPrint.Name = "btn_mPrint"
        Me.btn_mPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mPrint.Size = New System.Drawing.Size(75, 45)
        Me.btn_mPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mPrint.Symbol = ChrW(&HF02F)
        Me.btn_mPrint.SymbolSize = 15.0!
        Me.btn_mPrint.TabIndex = 77
        Me.btn_mPrint.Text = "출력"
        'btn_mSave
        Me.btn_mSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn_mSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_mSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Magenta
        Me.btn_mSave.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btn_mSave.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn_mSave.Location = New System.Drawing.Point(1050, 5)
        Me.btn_mSave.Name = "btn_mSave"
        Me.btn_mSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor(8)
        Me.btn_mSave.Size = New System.Drawing.Size(75, 45)
        Me.btn_mSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn_mSave.Symbol = ChrW(&HF0C7)
        Me.btn_mSave.SymbolSize = 15.0!
        Me.btn_mSave.TabIndex = 78
        Me.btn_mSave.Text = "저장"
        'chk_ChartAll
        Me.chk_ChartAll.AutoSize = True
        Me.chk_ChartAll.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_ChartAll.Location = New System.Drawing.Point(701, 27)
        Me.chk_ChartAll.Name = "chk_ChartAll"
        Me.chk_ChartAll.Size = New System.Drawing.Size(53, 18)
        Me.chk_ChartAll.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_ChartAll.TabIndex = 68
        Me.chk_ChartAll.Text = "전체"
        'LabelX7
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.Location = New System.Drawing.Point(201, 54)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(14, 16)
        Me.LabelX7.TabIndex = 66
        Me.LabelX7.Text = "-"
        'chk_OrderDay
        Me.chk_OrderDay.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_OrderDay.CheckValueIndeterminate = ""
        Me.chk_OrderDay.Location = New System.Drawing.Point(586, 49)
        Me.chk_OrderDay.Name = "chk_OrderDay"
        Me.chk_OrderDay.Size = New System.Drawing.Size(106, 23)
        Me.chk_OrderDay.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_OrderDay.TabIndex = 65
        Me.chk_OrderDay.Text = "처방일자별"
        'chk_DClist
        Me.chk_DClist.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_DClist.Location = New System.Drawing.Point(485, 49)
        Me.chk_DClist.Name = "chk_DClist"
        Me.chk_DClist.Size = New System.Drawing.Size(106, 23)
        Me.chk_DClist.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_DClist.TabIndex = 65
        Me.chk_DClist.Text = "D/C리스트"
        'GroupPanel3
        Me.GroupPanel3.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.GroupPanel3.Controls.Add(Me.chk_Type6)
        Me.GroupPanel3.Controls.Add(Me.chk_Type5)
        Me.GroupPanel3.Controls.Add(Me.chk_Type4)
        Me.GroupPanel3.Controls.Add(Me.chk_Type3)
        Me.GroupPanel3.Controls.Add(Me.chk_Type2)
        Me.GroupPanel3.Controls.Add(Me.chk_Type0)
        Me.GroupPanel3.Controls.Add(Me.chk_Type1)
        Me.GroupPanel3.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel3.Location = New System.Drawing.Point(82, 73)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(413, 25)
        Me.GroupPanel3.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel3.Style.BackColorGradientAngle = 90
        Me.GroupPanel3.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel3.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel3.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel3.TabIndex = 64
        'chk_Type6
        Me.chk_Type6.AutoSize = True
        Me.chk_Type6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type6.Enabled = False
        Me.chk_Type6.Location = New System.Drawing.Point(330, 0)
        Me.chk_Type6.Name = "chk_Type6"
        Me.chk_Type6.Size = New System.Drawing.Size(78, 18)
        Me.chk_Type6.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type6.TabIndex = 65
        Me.chk_Type6.Text = "물리치료"
        'chk_Type5
        Me.chk_Type5.AutoSize = True
        Me.chk_Type5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type5.Enabled = False
        Me.chk_Type5.Location = New System.Drawing.Point(267, 0)
        Me.chk_Type5.Name = "chk_Type5"
        Me.chk_Type5.Size = New System.Drawing.Size(66, 18)
        Me.chk_Type5.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type5.TabIndex = 65
        Me.chk_Type5.Text = "방사선"
        'chk_Type4
        Me.chk_Type4.AutoSize = True
        Me.chk_Type4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type4.Enabled = False
        Me.chk_Type4.Location = New System.Drawing.Point(215, 0)
        Me.chk_Type4.Name = "chk_Type4"
        Me.chk_Type4.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type4.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type4.TabIndex = 65
        Me.chk_Type4.Text = "검사"
        'chk_Type3
        Me.chk_Type3.AutoSize = True
        Me.chk_Type3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type3.Enabled = False
        Me.chk_Type3.Location = New System.Drawing.Point(161, 0)
        Me.chk_Type3.Name = "chk_Type3"
        Me.chk_Type3.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type3.TabIndex = 65
        Me.chk_Type3.Text = "처치"
        'chk_Type2
        Me.chk_Type2.AutoSize = True
        Me.chk_Type2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type2.Enabled = False
        Me.chk_Type2.Location = New System.Drawing.Point(105, 0)
        Me.chk_Type2.Name = "chk_Type2"
        Me.chk_Type2.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type2.TabIndex = 65
        Me.chk_Type2.Text = "주사"
        'chk_Type0
        Me.chk_Type0.AutoSize = True
        Me.chk_Type0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type0.Checked = True
        Me.chk_Type0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_Type0.CheckValue = "Y"
        Me.chk_Type0.Location = New System.Drawing.Point(0, 0)
        Me.chk_Type0.Name = "chk_Type0"
        Me.chk_Type0.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type0.TabIndex = 65
        Me.chk_Type0.Text = "전체"
        'chk_Type1
        Me.chk_Type1.AutoSize = True
        Me.chk_Type1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chk_Type1.Enabled = False
        Me.chk_Type1.Location = New System.Drawing.Point(53, 0)
        Me.chk_Type1.Name = "chk_Type1"
        Me.chk_Type1.Size = New System.Drawing.Size(53, 18)
        Me.chk_Type1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chk_Type1.TabIndex = 65
        Me.chk_Type1.Text = "투약"
        'GroupPanel2
        Me.GroupPanel2.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.GroupPanel2.Controls.Add(Me.rb_handling2)
        Me.GroupPanel2.Controls.Add(Me.rb_handling0)
        Me.GroupPanel2.Controls.Add(Me.rb_handling1)
        Me.GroupPanel2.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel2.Location = New System.Drawing.Point(587, 73)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(173, 25)
        Me.GroupPanel2.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel2.Style.BackColorGradientAngle = 90
        Me.GroupPanel2.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel2.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel2.TabIndex = 64
        'rb_handling2
        Me.rb_handling2.AutoSize = True
        Me.rb_handling2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling2.Checked = True
        Me.rb_handling2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_handling2.CheckValue = "Y"
        Me.rb_handling2.Location = New System.Drawing.Point(102, 0)
        Me.rb_handling2.Name = "rb_handling2"
        Me.rb_handling2.Size = New System.Drawing.Size(66, 18)
        Me.rb_handling2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling2.TabIndex = 65
        Me.rb_handling2.Text = "미처리"
        'rb_handling0
        Me.rb_handling0.AutoSize = True
        Me.rb_handling0.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling0.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling0.Location = New System.Drawing.Point(0, 0)
        Me.rb_handling0.Name = "rb_handling0"
        Me.rb_handling0.Size = New System.Drawing.Size(53, 18)
        Me.rb_handling0.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling0.TabIndex = 65
        Me.rb_handling0.Text = "전체"
        'rb_handling1
        Me.rb_handling1.AutoSize = True
        Me.rb_handling1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_handling1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_handling1.Location = New System.Drawing.Point(53, 0)
        Me.rb_handling1.Name = "rb_handling1"
        Me.rb_handling1.Size = New System.Drawing.Size(53, 18)
        Me.rb_handling1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_handling1.TabIndex = 65
        Me.rb_handling1.Text = "처리"
        'GroupPanel1
        Me.GroupPanel1.CanvasColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.GroupPanel1.Controls.Add(Me.rb_sort3)
        Me.GroupPanel1.Controls.Add(Me.rb_sort1)
        Me.GroupPanel1.Controls.Add(Me.rb_sort2)
        Me.GroupPanel1.DisabledBackColor = System.Drawing.Color.Empty
        Me.GroupPanel1.Location = New System.Drawing.Point(824, 72)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(201, 25)
        Me.GroupPanel1.Style.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.GroupPanel1.Style.BackColorGradientAngle = 90
        Me.GroupPanel1.Style.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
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
        Me.GroupPanel1.Style.TextColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.GroupPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.GroupPanel1.TabIndex = 64
        'rb_sort3
        Me.rb_sort3.AutoSize = True
        Me.rb_sort3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort3.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort3.Location = New System.Drawing.Point(126, 2)
        Me.rb_sort3.Name = "rb_sort3"
        Me.rb_sort3.Size = New System.Drawing.Size(78, 18)
        Me.rb_sort3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort3.TabIndex = 65
        Me.rb_sort3.Text = "수진자명"
        'rb_sort1
        Me.rb_sort1.AutoSize = True
        Me.rb_sort1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort1.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort1.Checked = True
        Me.rb_sort1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rb_sort1.CheckValue = "Y"
        Me.rb_sort1.Location = New System.Drawing.Point(0, 2)
        Me.rb_sort1.Name = "rb_sort1"
        Me.rb_sort1.Size = New System.Drawing.Size(53, 18)
        Me.rb_sort1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort1.TabIndex = 65
        Me.rb_sort1.Text = "병동"
        'rb_sort2
        Me.rb_sort2.AutoSize = True
        Me.rb_sort2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rb_sort2.CheckBoxStyle = DevComponents.DotNetBar.eCheckBoxStyle.RadioButton
        Me.rb_sort2.Location = New System.Drawing.Point(53, 2)
        Me.rb_sort2.Name = "rb_sort2"
        Me.rb_sort2.Size = New System.Drawing.Size(78, 18)
        Me.rb_sort2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rb_sort2.TabIndex = 65
        Me.rb_sort2.Text = "차트번호"
        'txt_suName
        Me.txt_suName.Border.Class = "TextBoxBorder"
        Me.txt_suName.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_suName.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_suName.Enabled = False
        Me.txt_suName.Location = New System.Drawing.Point(610, 27)
        Me.txt_suName.Name = "txt_suName"
        Me.txt_suName.PreventEnterBeep = True
        Me.txt_suName.Size = New System.Drawing.Size(87, 21)
        Me.txt_suName.TabIndex = 63
        'txt_chart
        Me.txt_chart.Border.Class = "TextBoxBorder"
        Me.txt_chart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txt_chart.ButtonCustom.Symbol = ChrW(&HF002)
        Me.txt_chart.ButtonCustom.Visible = True
        Me.txt_chart.Location = New System.Drawing.Point(511, 27)
        Me.txt_chart.Name = "txt_chart"
        Me.txt_chart.PreventEnterBeep = True
        Me.txt_chart.Size = New System.Drawing.Size(100, 21)
        Me.txt_chart.TabIndex = 63
        'dt_eYmd
        Me.dt_eYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_eYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_eYmd.ButtonDropDown.Visible = True
        Me.dt_eYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dt_eYmd.IsPopupCalendarOpen = False
        Me.dt_eYmd.Location = New System.Drawing.Point(216, 50)
        Me.dt_eYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_eYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_eYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_eYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_eYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_eYmd.Name = "dt_eYmd"
        Me.dt_eYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_eYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_eYmd.TabIndex = 62
        'dt_sYmd
        Me.dt_sYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dt_sYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dt_sYmd.ButtonDropDown.Visible = True
        Me.dt_sYmd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Left
        Me.dt_sYmd.IsPopupCalendarOpen = False
        Me.dt_sYmd.Location = New System.Drawing.Point(81, 50)
        Me.dt_sYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dt_sYmd.MonthCalendar.ClearButtonVisible = True
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground2
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBackground
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dt_sYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.DisplayMonth = New Date(2017, 8, 1, 0, 0, 0, 0)
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dt_sYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dt_sYmd.MonthCalendar.TodayButtonVisible = True
        Me.dt_sYmd.Name = "dt_sYmd"
        Me.dt_sYmd.Size = New System.Drawing.Size(116, 21)
        Me.dt_sYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dt_sYmd.TabIndex = 62
        'com_jinchal
        Me.com_jinchal.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_jinchal.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_jinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_jinchal.DropDownHeight = 200
        Me.com_jinchal.DropDownWidth = 150
        Me.com_jinchal.FormattingEnabled = True
        Me.com_jinchal.IntegralHeight = False
        Me.com_jinchal.ItemHeight = 16
        Me.com_jinchal.Location = New System.Drawing.Point(345, 27)
        Me.com_jinchal.Name = "com_jinchal"
        Me.com_jinchal.Size = New System.Drawing.Size(85, 22)
        Me.com_jinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_jinchal.TabIndex = 61
        'LabelX5
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.FontBold = True
        Me.LabelX5.ForeColor = System.Drawing.Color.Black
        Me.LabelX5.Location = New System.Drawing.Point(5, 52)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(54, 18)
        Me.LabelX5.Symbol = ChrW(&HF0DA)
        Me.LabelX5.SymbolSize = 10.0!
        Me.LabelX5.TabIndex = 60
        Me.LabelX5.Text = "기간"
        'LabelX4
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.FontBold = True
        Me.LabelX4.ForeColor = System.Drawing.Color.Black
        Me.LabelX4.Location = New System.Drawing.Point(286, 30)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(67, 18)
        Me.LabelX4.Symbol = ChrW(&HF0DA)
        Me.LabelX4.SymbolSize = 10.0!
        Me.LabelX4.TabIndex = 60
        Me.LabelX4.Text = "진료실"
        'com_group
        Me.com_group.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_group.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_group.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_group.DropDownHeight = 200
        Me.com_group.DropDownWidth = 150
        Me.com_group.FormattingEnabled = True
        Me.com_group.IntegralHeight = False
        Me.com_group.ItemHeight = 16
        Me.com_group.Location = New System.Drawing.Point(837, 24)
        Me.com_group.Name = "com_group"
        Me.com_group.Size = New System.Drawing.Size(85, 22)
        Me.com_group.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_group.TabIndex = 61
        'LabelX9
        Me.LabelX9.AutoSize = True
        Me.LabelX9.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX9.FontBold = True
        Me.LabelX9.ForeColor = System.Drawing.Color.Black
        Me.LabelX9.Location = New System.Drawing.Point(768, 77)
        Me.LabelX9.Name = "LabelX9"
        Me.LabelX9.Size = New System.Drawing.Size(54, 18)
        Me.LabelX9.Symbol = ChrW(&HF0DA)
        Me.LabelX9.SymbolSize = 10.0!
        Me.LabelX9.TabIndex = 60
        Me.LabelX9.Text = "정렬"
        'LabelX8
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.FontBold = True
        Me.LabelX8.ForeColor = System.Drawing.Color.Black
        Me.LabelX8.Location = New System.Drawing.Point(512, 78)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(79, 18)
        Me.LabelX8.Symbol = ChrW(&HF0DA)
        Me.LabelX8.SymbolSize = 10.0!
        Me.LabelX8.TabIndex = 60
        Me.LabelX8.Text = "처리여부"
        'LabelX2
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.FontBold = True
        Me.LabelX2.ForeColor = System.Drawing.Color.Black
        Me.LabelX2.Location = New System.Drawing.Point(5, 78)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(79, 18)
        Me.LabelX2.Symbol = ChrW(&HF0DA)
        Me.LabelX2.SymbolSize = 10.0!
        Me.LabelX2.TabIndex = 60
        Me.LabelX2.Text = "자료구분"
        'LabelX3
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.FontBold = True
        Me.LabelX3.ForeColor = System.Drawing.Color.Black
        Me.LabelX3.Location = New System.Drawing.Point(765, 27)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(79, 18)
        Me.LabelX3.Symbol = ChrW(&HF0DA)
        Me.LabelX3.SymbolSize = 10.0!
        Me.LabelX3.TabIndex = 60
        Me.LabelX3.Text = "환자그룹"
        'com_bydong
        Me.com_bydong.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.com_bydong.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.com_bydong.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.com_bydong.DropDownHeight = 150
        Me.com_bydong.DropDownWidth = 150
        Me.com_bydong.FormattingEnabled = True
        Me.com_bydong.IntegralHeight = False
        Me.com_bydong.ItemHeight = 16
        Me.com_bydong.Location = New System.Drawing.Point(81, 27)
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(100, 22)
        Me.com_bydong.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.com_bydong.TabIndex = 61
        'LabelX1
        Me.LabelX1.AutoSize = True
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.FontBold = True
        Me.LabelX1.ForeColor = System.Drawing.Color.Black
        Me.LabelX1.Location = New System.Drawing.Point(5, 29)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(54, 18)
        Me.LabelX1.Symbol = ChrW(&HF0DA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 60
        Me.LabelX1.Text = "병동"
        'LabelX6
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.FontBold = True
        Me.LabelX6.ForeColor = System.Drawing.Color.Black
        Me.LabelX6.Location = New System.Drawing.Point(439, 30)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(79, 18)
        Me.LabelX6.Symbol = ChrW(&HF0DA)
        Me.LabelX6.SymbolSize = 10.0!
        Me.LabelX6.TabIndex = 60
        Me.LabelX6.Text = "차트번호"
        'StyleManager1
        Me.StyleManager1.ManagerColorTint = System.Drawing.Color.DarkSlateGray
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2016
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(CType(CType(43, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(154, Byte), Integer)))
        'PrintDialog1
        Me.PrintDialog1.UseEXDialog = True
        'frmBatchPickup
        Me.ClientSize = New System.Drawing.Size(1280, 930)
        Me.Controls.Add(Me.PanelEx1)
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 930)
        Me.Name = "frmBatchPickup"
        Me.Text = "병동별 Pickup(사용안함)"
        Me.PanelEx1.ResumeLayout(False)
        CType(Me.spr_Pickup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_Pickup_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx2.ResumeLayout(False)
        Me.PanelEx2.PerformLayout()
        CType(Me.stPnlPState, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stPnlPState.ResumeLayout(False)
        Me.stPnlPState.PerformLayout()
        CType(Me.MenuBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel3.PerformLayout()
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel2.PerformLayout()
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        CType(Me.dt_eYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_sYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
