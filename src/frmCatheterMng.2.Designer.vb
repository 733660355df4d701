Partial Class frmCatheterMng
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCatheterMng))
        Dim NamedStyle1 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle2 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType1 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle3 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim NamedStyle4 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle5 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim NamedStyle6 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle7 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterFlatOffice2016White")
        Dim FlatCornerFooterRenderer1 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle8 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType1 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim SpreadSkin1 As FarPoint.Win.Spread.SpreadSkin = New FarPoint.Win.Spread.SpreadSkin()
        Dim NamedStyle9 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnFooterFlatOffice2016White")
        Dim FlatColumnFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer = New FarPoint.Win.Spread.CellType.FlatColumnFooterRenderer()
        Dim NamedStyle10 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("ColumnHeaderFlatOffice2016White")
        Dim FlatColumnHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatColumnHeaderRenderer()
        Dim NamedStyle11 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerHeaderFlatOffice2016White")
        Dim FlatCornerHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatCornerHeaderRenderer()
        Dim NamedStyle12 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("CornerFooterFlatOffice2016White")
        Dim FlatCornerFooterRenderer2 As FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer = New FarPoint.Win.Spread.CellType.FlatCornerFooterRenderer()
        Dim NamedStyle13 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("DataAreaDefault")
        Dim GeneralCellType2 As FarPoint.Win.Spread.CellType.GeneralCellType = New FarPoint.Win.Spread.CellType.GeneralCellType()
        Dim NamedStyle14 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarFlatOffice2016White")
        Dim FilterBarCellType2 As FarPoint.Win.Spread.CellType.FilterBarCellType = New FarPoint.Win.Spread.CellType.FilterBarCellType()
        Dim NamedStyle15 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("FilterBarHeaderFlatOffice2016White")
        Dim FlatFilterBarHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatFilterBarHeaderRenderer()
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatInterfaceRenderer1 As FarPoint.Win.Spread.FlatInterfaceRenderer = New FarPoint.Win.Spread.FlatInterfaceRenderer()
        Dim NamedStyle16 As FarPoint.Win.Spread.NamedStyle = New FarPoint.Win.Spread.NamedStyle("RowHeaderFlatOffice2016White")
        Dim FlatRowHeaderRenderer2 As FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer = New FarPoint.Win.Spread.CellType.FlatRowHeaderRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim StatusBarSkin1 As FarPoint.Win.Spread.StatusBarSkin = New FarPoint.Win.Spread.StatusBarSkin()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim FlatScrollBarRenderer3 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim PercentCellType1 As FarPoint.Win.Spread.CellType.PercentCellType = New FarPoint.Win.Spread.CellType.PercentCellType()
        Me.pnlTop = New DevExpress.XtraEditors.PanelControl()
        Me.btnForms = New DevExpress.XtraEditors.DropDownButton()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.btnDel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.lblGender = New DevExpress.XtraEditors.LabelControl()
        Me.lblBirth = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.lblBsCode = New DevExpress.XtraEditors.LabelControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIbYmd = New DevExpress.XtraEditors.LabelControl()
        Me.lblSuName = New DevExpress.XtraEditors.LabelControl()
        Me.lblChart = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.btnExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbSaup = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblAuto = New DevExpress.XtraEditors.LabelControl()
        Me.pnlMain = New DevExpress.XtraEditors.PanelControl()
        Me.pnlSpr = New DevExpress.XtraEditors.PanelControl()
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlInsert = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.dti_removeYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti_insertYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnRemovetimeDel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInputtimeDel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnRemoveDel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnInputDel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtrTime = New DevExpress.XtraEditors.TextEdit()
        Me.txtiTime = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.pnl01 = New DevExpress.XtraEditors.PanelControl()
        Me.pnl01Spr = New DevExpress.XtraEditors.PanelControl()
        Me.cmbSearch = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.sprAllList = New FarPoint.Win.Spread.FpSpread()
        Me.sprAllList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnl01Top = New DevExpress.XtraEditors.PanelControl()
        Me.pnlPeriod = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.dti_Eymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dti_Symd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbJinchal = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.btnListExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnListPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.cmbBs = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.dtp_ymd = New System.Windows.Forms.DateTimePicker()
        Me.chk03 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk02 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk01 = New DevExpress.XtraEditors.CheckEdit()
        Me.pnl02 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.pnlBack = New DevExpress.XtraEditors.PanelControl()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.pnlTongMain = New DevExpress.XtraEditors.PanelControl()
        Me.sprTongList = New FarPoint.Win.Spread.FpSpread()
        Me.sprTongList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.pnlTongTop = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.dtiTongEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiTongSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.btnSearchTong = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTongExit = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTongExcel = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTongPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTop.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        CType(Me.pnlSpr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSpr.SuspendLayout()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlInsert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInsert.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.dti_removeYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti_insertYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtrTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtiTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl01.SuspendLayout()
        CType(Me.pnl01Spr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl01Spr.SuspendLayout()
        CType(Me.sprAllList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprAllList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl01Top, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl01Top.SuspendLayout()
        CType(Me.pnlPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPeriod.SuspendLayout()
        CType(Me.dti_Eymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dti_Symd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.cmbBs.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chk01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnl02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl02.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.pnlTongMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTongMain.SuspendLayout()
        CType(Me.sprTongList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprTongList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlTongTop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTongTop.SuspendLayout()
        CType(Me.dtiTongEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiTongSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTop.Controls.Add(Me.btnForms)
        Me.pnlTop.Controls.Add(Me.PanelControl3)
        Me.pnlTop.Controls.Add(Me.btnDel)
        Me.pnlTop.Controls.Add(Me.btnExcel)
        Me.pnlTop.Controls.Add(Me.btnCancel)
        Me.pnlTop.Controls.Add(Me.lblGender)
        Me.pnlTop.Controls.Add(Me.lblBirth)
        Me.pnlTop.Controls.Add(Me.LabelControl14)
        Me.pnlTop.Controls.Add(Me.lblBsCode)
        Me.pnlTop.Controls.Add(Me.btnSave)
        Me.pnlTop.Controls.Add(Me.LabelControl8)
        Me.pnlTop.Controls.Add(Me.LabelControl7)
        Me.pnlTop.Controls.Add(Me.lblIbYmd)
        Me.pnlTop.Controls.Add(Me.lblSuName)
        Me.pnlTop.Controls.Add(Me.lblChart)
        Me.pnlTop.Controls.Add(Me.LabelControl3)
        Me.pnlTop.Controls.Add(Me.LabelControl2)
        Me.pnlTop.Controls.Add(Me.LabelControl1)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.Controls.Add(Me.btnPrint)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(610, 137)
        Me.pnlTop.TabIndex = 0
        '
        'btnForms
        '
        Me.btnForms.ImageOptions.Image = CType(resources.GetObject("btnForms.ImageOptions.Image"), System.Drawing.Image)
        Me.btnForms.Location = New System.Drawing.Point(15, 66)
        Me.btnForms.Name = "btnForms"
        Me.btnForms.Size = New System.Drawing.Size(109, 30)
        Me.btnForms.TabIndex = 115
        Me.btnForms.Text = "서식작성"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.HotPink
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl6)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(610, 26)
        Me.PanelControl3.TabIndex = 113
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl6.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseForeColor = True
        Me.LabelControl6.Location = New System.Drawing.Point(15, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(158, 15)
        Me.LabelControl6.TabIndex = 6
        Me.LabelControl6.Text = "※ 유치도뇨관 개별 환자 관리"
        '
        'btnDel
        '
        Me.btnDel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDel.Appearance.Options.UseFont = True
        Me.btnDel.ImageOptions.Image = CType(resources.GetObject("btnDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnDel.Location = New System.Drawing.Point(512, 65)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(91, 30)
        Me.btnDel.TabIndex = 108
        Me.btnDel.Text = "삭제"
        '
        'btnExcel
        '
        Me.btnExcel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcel.Appearance.Options.UseFont = True
        Me.btnExcel.ImageOptions.Image = CType(resources.GetObject("btnExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExcel.Location = New System.Drawing.Point(419, 98)
        Me.btnExcel.Name = "btnExcel"
        Me.btnExcel.Size = New System.Drawing.Size(91, 30)
        Me.btnExcel.TabIndex = 109
        Me.btnExcel.Text = "개별엑셀"
        '
        'btnCancel
        '
        Me.btnCancel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Appearance.Options.UseFont = True
        Me.btnCancel.ImageOptions.Image = CType(resources.GetObject("btnCancel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(512, 32)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(91, 30)
        Me.btnCancel.TabIndex = 106
        Me.btnCancel.Text = "취소"
        '
        'lblGender
        '
        Me.lblGender.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblGender.Appearance.Options.UseFont = True
        Me.lblGender.Location = New System.Drawing.Point(359, 72)
        Me.lblGender.Name = "lblGender"
        Me.lblGender.Size = New System.Drawing.Size(12, 15)
        Me.lblGender.TabIndex = 16
        Me.lblGender.Text = "M"
        '
        'lblBirth
        '
        Me.lblBirth.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBirth.Appearance.Options.UseFont = True
        Me.lblBirth.Location = New System.Drawing.Point(198, 72)
        Me.lblBirth.Name = "lblBirth"
        Me.lblBirth.Size = New System.Drawing.Size(66, 15)
        Me.lblBirth.TabIndex = 15
        Me.lblBirth.Text = "9999-12-31"
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Location = New System.Drawing.Point(137, 72)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(59, 15)
        Me.LabelControl14.TabIndex = 14
        Me.LabelControl14.Text = "생년월일 : "
        '
        'lblBsCode
        '
        Me.lblBsCode.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblBsCode.Appearance.Options.UseFont = True
        Me.lblBsCode.Location = New System.Drawing.Point(323, 99)
        Me.lblBsCode.Name = "lblBsCode"
        Me.lblBsCode.Size = New System.Drawing.Size(73, 15)
        Me.lblBsCode.TabIndex = 13
        Me.lblBsCode.Text = "001/0101/01"
        '
        'btnSave
        '
        Me.btnSave.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Appearance.Options.UseFont = True
        Me.btnSave.ImageOptions.Image = CType(resources.GetObject("btnSave.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSave.Location = New System.Drawing.Point(419, 32)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(91, 30)
        Me.btnSave.TabIndex = 105
        Me.btnSave.Text = "저장"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Location = New System.Drawing.Point(281, 72)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(72, 15)
        Me.LabelControl8.TabIndex = 11
        Me.LabelControl8.Text = "성별 / 나이 : "
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Location = New System.Drawing.Point(281, 99)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl7.TabIndex = 10
        Me.LabelControl7.Text = "병실 : "
        '
        'lblIbYmd
        '
        Me.lblIbYmd.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblIbYmd.Appearance.Options.UseFont = True
        Me.lblIbYmd.Location = New System.Drawing.Point(198, 99)
        Me.lblIbYmd.Name = "lblIbYmd"
        Me.lblIbYmd.Size = New System.Drawing.Size(66, 15)
        Me.lblIbYmd.TabIndex = 9
        Me.lblIbYmd.Text = "9999-12-31"
        '
        'lblSuName
        '
        Me.lblSuName.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblSuName.Appearance.Options.UseFont = True
        Me.lblSuName.Location = New System.Drawing.Point(322, 45)
        Me.lblSuName.Name = "lblSuName"
        Me.lblSuName.Size = New System.Drawing.Size(36, 15)
        Me.lblSuName.TabIndex = 8
        Me.lblSuName.Text = "홍길동"
        '
        'lblChart
        '
        Me.lblChart.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblChart.Appearance.Options.UseFont = True
        Me.lblChart.Location = New System.Drawing.Point(198, 45)
        Me.lblChart.Name = "lblChart"
        Me.lblChart.Size = New System.Drawing.Size(56, 15)
        Me.lblChart.TabIndex = 7
        Me.lblChart.Text = "00000000"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(137, 99)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "입원일자 :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(281, 45)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(31, 15)
        Me.LabelControl2.TabIndex = 5
        Me.LabelControl2.Text = "성명 :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Location = New System.Drawing.Point(137, 45)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "차트번호 :"
        '
        'btnExit
        '
        Me.btnExit.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Appearance.Options.UseFont = True
        Me.btnExit.ImageOptions.Image = CType(resources.GetObject("btnExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(512, 98)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(91, 30)
        Me.btnExit.TabIndex = 110
        Me.btnExit.Text = "종료"
        '
        'btnPrint
        '
        Me.btnPrint.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrint.Appearance.Options.UseFont = True
        Me.btnPrint.ImageOptions.Image = CType(resources.GetObject("btnPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnPrint.Location = New System.Drawing.Point(419, 65)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(91, 30)
        Me.btnPrint.TabIndex = 107
        Me.btnPrint.Text = "개별출력"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Location = New System.Drawing.Point(21, 334)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(43, 15)
        Me.LabelControl4.TabIndex = 111
        Me.LabelControl4.Text = "사업자 :"
        Me.LabelControl4.Visible = False
        '
        'cmbSaup
        '
        Me.cmbSaup.Location = New System.Drawing.Point(71, 333)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbSaup.Size = New System.Drawing.Size(42, 18)
        Me.cmbSaup.TabIndex = 112
        Me.cmbSaup.Visible = False
        '
        'lblAuto
        '
        Me.lblAuto.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuto.Appearance.Options.UseFont = True
        Me.lblAuto.Location = New System.Drawing.Point(9, 299)
        Me.lblAuto.Name = "lblAuto"
        Me.lblAuto.Size = New System.Drawing.Size(24, 15)
        Me.lblAuto.TabIndex = 106
        Me.lblAuto.Text = "auto"
        Me.lblAuto.Visible = False
        '
        'pnlMain
        '
        Me.pnlMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlMain.Controls.Add(Me.pnlSpr)
        Me.pnlMain.Controls.Add(Me.pnlInsert)
        Me.pnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMain.Location = New System.Drawing.Point(0, 137)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(610, 334)
        Me.pnlMain.TabIndex = 1
        '
        'pnlSpr
        '
        Me.pnlSpr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlSpr.Controls.Add(Me.sprList)
        Me.pnlSpr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSpr.Location = New System.Drawing.Point(0, 0)
        Me.pnlSpr.Name = "pnlSpr"
        Me.pnlSpr.Size = New System.Drawing.Size(458, 334)
        Me.pnlSpr.TabIndex = 1
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, Sheet1, Row 0, Column 0"
        Me.sprList.ContextMenuStrip = Me.CMS
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprList.Location = New System.Drawing.Point(0, 0)
        Me.sprList.Name = "sprList"
        Me.sprList.PaintSelectionHeader = False
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_Sheet1})
        Me.sprList.Size = New System.Drawing.Size(458, 334)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.TabIndex = 0
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.삭제ToolStripMenuItem})
        Me.CMS.Name = "CMS"
        Me.CMS.Size = New System.Drawing.Size(99, 26)
        '
        '삭제ToolStripMenuItem
        '
        Me.삭제ToolStripMenuItem.Name = "삭제ToolStripMenuItem"
        Me.삭제ToolStripMenuItem.Size = New System.Drawing.Size(98, 22)
        Me.삭제ToolStripMenuItem.Text = "삭제"
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 12
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprList_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "삽입일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "삽입시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "제거일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "제거시간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유지기간"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "auto"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "사업자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "수진자명"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "성별"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "입원일자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Default.Width = 72.0!
        Me.sprList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Label = "삽입일자"
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).Tag = "삽입일자"
        Me.sprList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(0).Width = 83.0!
        Me.sprList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "삽입시간"
        Me.sprList_Sheet1.Columns.Get(1).Locked = False
        Me.sprList_Sheet1.Columns.Get(1).Tag = "삽입시간"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Width = 83.0!
        Me.sprList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "제거일자"
        Me.sprList_Sheet1.Columns.Get(2).Locked = False
        Me.sprList_Sheet1.Columns.Get(2).Tag = "제거일자"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 83.0!
        Me.sprList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprList_Sheet1.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Label = "제거시간"
        Me.sprList_Sheet1.Columns.Get(3).Locked = False
        Me.sprList_Sheet1.Columns.Get(3).Tag = "제거시간"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(3).Width = 83.0!
        Me.sprList_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Label = "유지기간"
        Me.sprList_Sheet1.Columns.Get(4).Tag = "유지기간"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Label = "auto"
        Me.sprList_Sheet1.Columns.Get(5).Tag = "auto"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).Width = 47.0!
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Label = "사업자"
        Me.sprList_Sheet1.Columns.Get(6).Tag = "사업자"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Visible = False
        Me.sprList_Sheet1.Columns.Get(6).Width = 54.0!
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(7).Label = "수진자명"
        Me.sprList_Sheet1.Columns.Get(7).Tag = "수진자명"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Label = "성별"
        Me.sprList_Sheet1.Columns.Get(8).Tag = "성별"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 48.0!
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Label = "나이"
        Me.sprList_Sheet1.Columns.Get(9).Tag = "나이"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 49.0!
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(10).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(10).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(10).Width = 107.0!
        Me.sprList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Label = "입원일자"
        Me.sprList_Sheet1.Columns.Get(11).Tag = "입원일자"
        Me.sprList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(11).Width = 80.0!
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprList_Sheet1.Rows.Default.Height = 21.0!
        Me.sprList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        '  Set ReferenceStyle back to Default
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.Default
        '
        'pnlInsert
        '
        Me.pnlInsert.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlInsert.Controls.Add(Me.PanelControl4)
        Me.pnlInsert.Controls.Add(Me.dti_removeYmd)
        Me.pnlInsert.Controls.Add(Me.LabelControl4)
        Me.pnlInsert.Controls.Add(Me.dti_insertYmd)
        Me.pnlInsert.Controls.Add(Me.btnRemovetimeDel)
        Me.pnlInsert.Controls.Add(Me.cmbSaup)
        Me.pnlInsert.Controls.Add(Me.btnInputtimeDel)
        Me.pnlInsert.Controls.Add(Me.btnRemoveDel)
        Me.pnlInsert.Controls.Add(Me.btnInputDel)
        Me.pnlInsert.Controls.Add(Me.lblAuto)
        Me.pnlInsert.Controls.Add(Me.txtrTime)
        Me.pnlInsert.Controls.Add(Me.txtiTime)
        Me.pnlInsert.Controls.Add(Me.LabelControl11)
        Me.pnlInsert.Controls.Add(Me.LabelControl12)
        Me.pnlInsert.Controls.Add(Me.LabelControl10)
        Me.pnlInsert.Controls.Add(Me.LabelControl9)
        Me.pnlInsert.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlInsert.Location = New System.Drawing.Point(458, 0)
        Me.pnlInsert.Name = "pnlInsert"
        Me.pnlInsert.Size = New System.Drawing.Size(152, 334)
        Me.pnlInsert.TabIndex = 2
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.SandyBrown
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl19)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(152, 26)
        Me.PanelControl4.TabIndex = 113
        '
        'LabelControl19
        '
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl19.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseForeColor = True
        Me.LabelControl19.Location = New System.Drawing.Point(9, 5)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(110, 15)
        Me.LabelControl19.TabIndex = 7
        Me.LabelControl19.Text = "※ 삽입 및 제거 입력"
        '
        'dti_removeYmd
        '
        '
        '
        '
        Me.dti_removeYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_removeYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dti_removeYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_removeYmd.ButtonDropDown.Visible = True
        Me.dti_removeYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dti_removeYmd.IsPopupCalendarOpen = False
        Me.dti_removeYmd.Location = New System.Drawing.Point(9, 197)
        '
        '
        '
        Me.dti_removeYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_removeYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_removeYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_removeYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_removeYmd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dti_removeYmd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dti_removeYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dti_removeYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_removeYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_removeYmd.MonthCalendar.TodayButtonVisible = True
        Me.dti_removeYmd.Name = "dti_removeYmd"
        Me.dti_removeYmd.Size = New System.Drawing.Size(110, 23)
        Me.dti_removeYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_removeYmd.TabIndex = 112
        '
        'dti_insertYmd
        '
        '
        '
        '
        Me.dti_insertYmd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_insertYmd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dti_insertYmd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_insertYmd.ButtonDropDown.Visible = True
        Me.dti_insertYmd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dti_insertYmd.IsPopupCalendarOpen = False
        Me.dti_insertYmd.Location = New System.Drawing.Point(9, 68)
        '
        '
        '
        Me.dti_insertYmd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_insertYmd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_insertYmd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_insertYmd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_insertYmd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dti_insertYmd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dti_insertYmd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dti_insertYmd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_insertYmd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_insertYmd.MonthCalendar.TodayButtonVisible = True
        Me.dti_insertYmd.Name = "dti_insertYmd"
        Me.dti_insertYmd.Size = New System.Drawing.Size(110, 23)
        Me.dti_insertYmd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_insertYmd.TabIndex = 111
        '
        'btnRemovetimeDel
        '
        Me.btnRemovetimeDel.ImageOptions.Image = CType(resources.GetObject("btnRemovetimeDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemovetimeDel.Location = New System.Drawing.Point(121, 253)
        Me.btnRemovetimeDel.Name = "btnRemovetimeDel"
        Me.btnRemovetimeDel.Size = New System.Drawing.Size(22, 22)
        Me.btnRemovetimeDel.TabIndex = 110
        '
        'btnInputtimeDel
        '
        Me.btnInputtimeDel.ImageOptions.Image = CType(resources.GetObject("btnInputtimeDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInputtimeDel.Location = New System.Drawing.Point(121, 123)
        Me.btnInputtimeDel.Name = "btnInputtimeDel"
        Me.btnInputtimeDel.Size = New System.Drawing.Size(22, 22)
        Me.btnInputtimeDel.TabIndex = 109
        '
        'btnRemoveDel
        '
        Me.btnRemoveDel.ImageOptions.Image = CType(resources.GetObject("btnRemoveDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRemoveDel.Location = New System.Drawing.Point(121, 197)
        Me.btnRemoveDel.Name = "btnRemoveDel"
        Me.btnRemoveDel.Size = New System.Drawing.Size(22, 23)
        Me.btnRemoveDel.TabIndex = 108
        '
        'btnInputDel
        '
        Me.btnInputDel.ImageOptions.Image = CType(resources.GetObject("btnInputDel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnInputDel.Location = New System.Drawing.Point(121, 68)
        Me.btnInputDel.Name = "btnInputDel"
        Me.btnInputDel.Size = New System.Drawing.Size(22, 23)
        Me.btnInputDel.TabIndex = 107
        '
        'txtrTime
        '
        Me.txtrTime.Location = New System.Drawing.Point(9, 253)
        Me.txtrTime.Name = "txtrTime"
        Me.txtrTime.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.txtrTime.Properties.Appearance.Options.UseFont = True
        Me.txtrTime.Size = New System.Drawing.Size(110, 22)
        Me.txtrTime.TabIndex = 103
        '
        'txtiTime
        '
        Me.txtiTime.Location = New System.Drawing.Point(9, 123)
        Me.txtiTime.Name = "txtiTime"
        Me.txtiTime.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtiTime.Properties.Appearance.Options.UseFont = True
        Me.txtiTime.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtiTime.Properties.MaxLength = 4
        Me.txtiTime.Size = New System.Drawing.Size(110, 22)
        Me.txtiTime.TabIndex = 101
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Location = New System.Drawing.Point(9, 232)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl11.TabIndex = 17
        Me.LabelControl11.Text = "제거시간 :"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Location = New System.Drawing.Point(9, 176)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl12.TabIndex = 16
        Me.LabelControl12.Text = "제거일자 :"
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Location = New System.Drawing.Point(9, 102)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl10.TabIndex = 13
        Me.LabelControl10.Text = "삽입시간 :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Location = New System.Drawing.Point(9, 47)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl9.TabIndex = 12
        Me.LabelControl9.Text = "삽입일자 :"
        '
        'pnl01
        '
        Me.pnl01.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnl01.Controls.Add(Me.pnl01Spr)
        Me.pnl01.Controls.Add(Me.pnl01Top)
        Me.pnl01.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnl01.Location = New System.Drawing.Point(0, 0)
        Me.pnl01.Name = "pnl01"
        Me.pnl01.Size = New System.Drawing.Size(542, 471)
        Me.pnl01.TabIndex = 2
        '
        'pnl01Spr
        '
        Me.pnl01Spr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnl01Spr.Controls.Add(Me.cmbSearch)
        Me.pnl01Spr.Controls.Add(Me.sprAllList)
        Me.pnl01Spr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl01Spr.Location = New System.Drawing.Point(0, 137)
        Me.pnl01Spr.Name = "pnl01Spr"
        Me.pnl01Spr.Size = New System.Drawing.Size(542, 334)
        Me.pnl01Spr.TabIndex = 2
        '
        'cmbSearch
        '
        Me.cmbSearch.DisplayMember = "Text"
        Me.cmbSearch.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSearch.FormattingEnabled = True
        Me.cmbSearch.ItemHeight = 16
        Me.cmbSearch.Location = New System.Drawing.Point(45, 84)
        Me.cmbSearch.Name = "cmbSearch"
        Me.cmbSearch.Size = New System.Drawing.Size(121, 22)
        Me.cmbSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSearch.TabIndex = 4
        Me.cmbSearch.Visible = False
        '
        'sprAllList
        '
        Me.sprAllList.AccessibleDescription = "sprAllList, Sheet1, Row 0, Column 0"
        Me.sprAllList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprAllList.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList.Location = New System.Drawing.Point(0, 0)
        Me.sprAllList.Name = "sprAllList"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = Nothing
        FlatColumnHeaderRenderer1.TextRotationAngle = 0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle1.Renderer = FlatColumnHeaderRenderer1
        NamedStyle1.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle2.BackColor = System.Drawing.Color.White
        FilterBarCellType1.FormatString = ""
        NamedStyle2.CellType = FilterBarCellType1
        NamedStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle2.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle2.Renderer = FilterBarCellType1
        NamedStyle2.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle3.BackColor = System.Drawing.Color.White
        NamedStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle3.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Font = Nothing
        FlatFilterBarHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = Nothing
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle3.Renderer = FlatFilterBarHeaderRenderer1
        NamedStyle3.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle4.BackColor = System.Drawing.Color.White
        NamedStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle4.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Font = Nothing
        FlatColumnFooterRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = Nothing
        FlatColumnFooterRenderer1.TextRotationAngle = 0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle4.Renderer = FlatColumnFooterRenderer1
        NamedStyle4.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle5.BackColor = System.Drawing.Color.White
        NamedStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle5.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Font = Nothing
        FlatRowHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = Nothing
        FlatRowHeaderRenderer1.TextRotationAngle = 0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle5.Renderer = FlatRowHeaderRenderer1
        NamedStyle5.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle6.BackColor = System.Drawing.Color.White
        NamedStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle6.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle6.Renderer = FlatCornerHeaderRenderer1
        NamedStyle6.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle7.BackColor = System.Drawing.Color.White
        NamedStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle7.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle7.Renderer = FlatCornerFooterRenderer1
        NamedStyle7.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle8.BackColor = System.Drawing.Color.Empty
        NamedStyle8.CellType = GeneralCellType1
        NamedStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle8.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle8.Renderer = GeneralCellType1
        NamedStyle8.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprAllList.PaintSelectionHeader = False
        Me.sprAllList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprAllList_Sheet1})
        Me.sprAllList.Size = New System.Drawing.Size(542, 334)
        NamedStyle9.BackColor = System.Drawing.Color.White
        NamedStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle9.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnFooterRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnFooterRenderer2.BackColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.Font = Nothing
        FlatColumnFooterRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatColumnFooterRenderer2.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer2.Name = Nothing
        FlatColumnFooterRenderer2.TextRotationAngle = 0.0R
        FlatColumnFooterRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle9.Renderer = FlatColumnFooterRenderer2
        NamedStyle9.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle9.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.ColumnFooterDefaultStyle = NamedStyle9
        NamedStyle10.BackColor = System.Drawing.Color.White
        NamedStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle10.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.Font = Nothing
        FlatColumnHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatColumnHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer2.Name = Nothing
        FlatColumnHeaderRenderer2.TextRotationAngle = 0.0R
        FlatColumnHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle10.Renderer = FlatColumnHeaderRenderer2
        NamedStyle10.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle10.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.ColumnHeaderDefaultStyle = NamedStyle10
        NamedStyle11.BackColor = System.Drawing.Color.White
        NamedStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle11.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle11.Renderer = FlatCornerHeaderRenderer2
        NamedStyle11.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle11.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.CornerDefaultStyle = NamedStyle11
        NamedStyle12.BackColor = System.Drawing.Color.White
        NamedStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle12.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle12.Renderer = FlatCornerFooterRenderer2
        NamedStyle12.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle12.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.CornerFooterDefaultStyle = NamedStyle12
        NamedStyle13.BackColor = System.Drawing.Color.Empty
        NamedStyle13.CellType = GeneralCellType2
        NamedStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        NamedStyle13.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        NamedStyle13.Renderer = GeneralCellType2
        NamedStyle13.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        NamedStyle13.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.DefaultStyle = NamedStyle13
        NamedStyle14.BackColor = System.Drawing.Color.White
        FilterBarCellType2.FormatString = ""
        NamedStyle14.CellType = FilterBarCellType2
        NamedStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle14.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        NamedStyle14.Renderer = FilterBarCellType2
        NamedStyle14.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle14.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.FilterBarDefaultStyle = NamedStyle14
        NamedStyle15.BackColor = System.Drawing.Color.White
        NamedStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle15.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatFilterBarHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.Font = Nothing
        FlatFilterBarHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatFilterBarHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer2.Name = Nothing
        FlatFilterBarHeaderRenderer2.TextRotationAngle = 0.0R
        FlatFilterBarHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle15.Renderer = FlatFilterBarHeaderRenderer2
        NamedStyle15.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle15.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.FilterBarHeaderDefaultStyle = NamedStyle15
        SpreadSkin1.FocusRenderer = FlatFocusIndicatorRenderer1
        FlatInterfaceRenderer1.ArrowColorDisabled = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        FlatInterfaceRenderer1.ArrowColorEnabled = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatInterfaceRenderer1.SplitBarBackgroundColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        SpreadSkin1.InterfaceRenderer = FlatInterfaceRenderer1
        SpreadSkin1.Name = "CustomSkin1"
        NamedStyle16.BackColor = System.Drawing.Color.White
        NamedStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle16.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatRowHeaderRenderer2.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatRowHeaderRenderer2.BackColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.BackColor2 = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.DarkColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.Font = Nothing
        FlatRowHeaderRenderer2.ForeColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.NotSet
        FlatRowHeaderRenderer2.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer2.Name = Nothing
        FlatRowHeaderRenderer2.TextRotationAngle = 0.0R
        FlatRowHeaderRenderer2.VerticalAlignment = FarPoint.Win.VerticalAlignment.NotSet
        NamedStyle16.Renderer = FlatRowHeaderRenderer2
        NamedStyle16.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        NamedStyle16.VisualStyles = FarPoint.Win.VisualStyles.[On]
        SpreadSkin1.RowHeaderDefaultStyle = NamedStyle16
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SpreadSkin1.ScrollBarRenderer = FlatScrollBarRenderer2
        SpreadSkin1.SelectionRenderer = New FarPoint.Win.Spread.FlatSelectionRenderer()
        StatusBarSkin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(70, Byte), Integer))
        StatusBarSkin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        StatusBarSkin1.ForeColor = System.Drawing.Color.White
        StatusBarSkin1.Name = "Office2016White"
        StatusBarSkin1.ZoomButtonHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderColor = System.Drawing.Color.White
        StatusBarSkin1.ZoomSliderHoverColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(103, Byte), Integer))
        StatusBarSkin1.ZoomSliderTrackColor = System.Drawing.Color.White
        SpreadSkin1.StatusBarSkin = StatusBarSkin1
        Me.sprAllList.Skin = SpreadSkin1
        Me.sprAllList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.sprAllList.TabIndex = 0
        '
        'sprAllList_Sheet1
        '
        Me.sprAllList_Sheet1.Reset()
        Me.sprAllList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprAllList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprAllList_Sheet1.ColumnCount = 12
        Me.sprAllList_Sheet1.ColumnHeader.RowCount = 2
        Me.sprAllList_Sheet1.RowCount = 1
        Me.sprAllList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.sprAllList_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprAllList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprAllList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprAllList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprAllList_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprAllList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprAllList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnHeader.AutoText = FarPoint.Win.Spread.HeaderAutoText.Blank
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "성명"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "삽입일자"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "제거일자"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "유지기간(일)"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "병실"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "입원일자"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "성"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "나이"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "생년월일"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).ForeColor = System.Drawing.SystemColors.ControlText
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "사업자"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "진료실"
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 0).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 0).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 1).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 1).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 2).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 2).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 3).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 3).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 4).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 4).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 5).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 5).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 6).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 6).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 7).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 7).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 8).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 8).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 9).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 9).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 9).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 10).BackColor = System.Drawing.Color.White
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 10).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 10).Value = " "
        Me.sprAllList_Sheet1.ColumnHeader.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprAllList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprAllList_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Default.Width = 72.0!
        Me.sprAllList_Sheet1.Columns.Get(0).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(0).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(0).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprAllList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(0).Width = 80.0!
        Me.sprAllList_Sheet1.Columns.Get(1).CellType = TextCellType2
        Me.sprAllList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprAllList_Sheet1.Columns.Get(1).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(1).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(1).Tag = "성명"
        Me.sprAllList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(2).CellType = TextCellType3
        Me.sprAllList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.Columns.Get(2).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(2).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(2).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(2).Tag = "삽입일자"
        Me.sprAllList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(2).Width = 82.0!
        Me.sprAllList_Sheet1.Columns.Get(3).CellType = TextCellType3
        Me.sprAllList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.Columns.Get(3).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(3).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(3).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(3).Tag = "제거일자"
        Me.sprAllList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(3).Width = 82.0!
        Me.sprAllList_Sheet1.Columns.Get(4).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(4).CellType = TextCellType4
        Me.sprAllList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 11.0!, System.Drawing.FontStyle.Bold)
        Me.sprAllList_Sheet1.Columns.Get(4).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(4).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(4).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(4).Tag = "유지기간"
        Me.sprAllList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(4).Width = 79.0!
        Me.sprAllList_Sheet1.Columns.Get(5).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(5).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(5).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(5).Tag = "병실"
        Me.sprAllList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(5).Width = 91.0!
        Me.sprAllList_Sheet1.Columns.Get(6).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(6).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(6).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(6).Tag = "입원일자"
        Me.sprAllList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(6).Width = 83.0!
        Me.sprAllList_Sheet1.Columns.Get(7).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(7).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(7).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(7).Tag = "성"
        Me.sprAllList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(7).Width = 32.0!
        Me.sprAllList_Sheet1.Columns.Get(8).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(8).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(8).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(8).Tag = "나이"
        Me.sprAllList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(8).Width = 32.0!
        Me.sprAllList_Sheet1.Columns.Get(9).CellType = TextCellType5
        Me.sprAllList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(9).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(9).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(9).Tag = "생년월일"
        Me.sprAllList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(10).CellType = TextCellType1
        Me.sprAllList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprAllList_Sheet1.Columns.Get(10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprAllList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(10).Label = " "
        Me.sprAllList_Sheet1.Columns.Get(10).Locked = True
        Me.sprAllList_Sheet1.Columns.Get(10).Tag = "사업자"
        Me.sprAllList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(10).Visible = False
        Me.sprAllList_Sheet1.Columns.Get(10).Width = 44.0!
        Me.sprAllList_Sheet1.Columns.Get(11).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprAllList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprAllList_Sheet1.Columns.Get(11).Tag = "진료실"
        Me.sprAllList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.DefaultStyle.Locked = False
        Me.sprAllList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprAllList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprAllList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprAllList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprAllList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprAllList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
        Me.sprAllList_Sheet1.Protect = True
        Me.sprAllList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprAllList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprAllList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprAllList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.[On]
        Me.sprAllList_Sheet1.Rows.Default.Height = 26.0!
        Me.sprAllList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprAllList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprAllList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprAllList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprAllList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.[On]
        '  Set ReferenceStyle back to Default
        Me.sprAllList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.Default
        '
        'pnl01Top
        '
        Me.pnl01Top.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnl01Top.Controls.Add(Me.pnlPeriod)
        Me.pnl01Top.Controls.Add(Me.LabelControl18)
        Me.pnl01Top.Controls.Add(Me.cmbJinchal)
        Me.pnl01Top.Controls.Add(Me.btnListExcel)
        Me.pnl01Top.Controls.Add(Me.btnListPrint)
        Me.pnl01Top.Controls.Add(Me.LabelControl16)
        Me.pnl01Top.Controls.Add(Me.PanelControl2)
        Me.pnl01Top.Controls.Add(Me.LabelControl15)
        Me.pnl01Top.Controls.Add(Me.cmbBs)
        Me.pnl01Top.Controls.Add(Me.LabelControl13)
        Me.pnl01Top.Controls.Add(Me.dtp_ymd)
        Me.pnl01Top.Controls.Add(Me.chk03)
        Me.pnl01Top.Controls.Add(Me.chk02)
        Me.pnl01Top.Controls.Add(Me.chk01)
        Me.pnl01Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl01Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl01Top.Name = "pnl01Top"
        Me.pnl01Top.Size = New System.Drawing.Size(542, 137)
        Me.pnl01Top.TabIndex = 1
        '
        'pnlPeriod
        '
        Me.pnlPeriod.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPeriod.Controls.Add(Me.LabelControl17)
        Me.pnlPeriod.Controls.Add(Me.dti_Eymd)
        Me.pnlPeriod.Controls.Add(Me.dti_Symd)
        Me.pnlPeriod.Location = New System.Drawing.Point(13, 107)
        Me.pnlPeriod.Name = "pnlPeriod"
        Me.pnlPeriod.Size = New System.Drawing.Size(248, 27)
        Me.pnlPeriod.TabIndex = 117
        Me.pnlPeriod.Visible = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Location = New System.Drawing.Point(120, 6)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl17.TabIndex = 117
        Me.LabelControl17.Text = "~"
        '
        'dti_Eymd
        '
        '
        '
        '
        Me.dti_Eymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_Eymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dti_Eymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_Eymd.ButtonDropDown.Visible = True
        Me.dti_Eymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dti_Eymd.IsPopupCalendarOpen = False
        Me.dti_Eymd.Location = New System.Drawing.Point(134, 2)
        '
        '
        '
        Me.dti_Eymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Eymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_Eymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_Eymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Eymd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dti_Eymd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dti_Eymd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dti_Eymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_Eymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Eymd.MonthCalendar.TodayButtonVisible = True
        Me.dti_Eymd.Name = "dti_Eymd"
        Me.dti_Eymd.Size = New System.Drawing.Size(110, 23)
        Me.dti_Eymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_Eymd.TabIndex = 116
        Me.dti_Eymd.Value = New Date(2024, 7, 12, 10, 27, 54, 0)
        '
        'dti_Symd
        '
        '
        '
        '
        Me.dti_Symd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dti_Symd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dti_Symd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dti_Symd.ButtonDropDown.Visible = True
        Me.dti_Symd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dti_Symd.IsPopupCalendarOpen = False
        Me.dti_Symd.Location = New System.Drawing.Point(4, 2)
        '
        '
        '
        Me.dti_Symd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Symd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dti_Symd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dti_Symd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Symd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dti_Symd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dti_Symd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dti_Symd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dti_Symd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dti_Symd.MonthCalendar.TodayButtonVisible = True
        Me.dti_Symd.Name = "dti_Symd"
        Me.dti_Symd.Size = New System.Drawing.Size(110, 23)
        Me.dti_Symd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dti_Symd.TabIndex = 115
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Location = New System.Drawing.Point(189, 85)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl18.TabIndex = 116
        Me.LabelControl18.Text = "진료실기준 :"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.Location = New System.Drawing.Point(262, 84)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbJinchal.Size = New System.Drawing.Size(100, 18)
        Me.cmbJinchal.TabIndex = 115
        '
        'btnListExcel
        '
        Me.btnListExcel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListExcel.Appearance.Options.UseFont = True
        Me.btnListExcel.ImageOptions.Image = CType(resources.GetObject("btnListExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListExcel.Location = New System.Drawing.Point(439, 68)
        Me.btnListExcel.Name = "btnListExcel"
        Me.btnListExcel.Size = New System.Drawing.Size(90, 32)
        Me.btnListExcel.TabIndex = 110
        Me.btnListExcel.Text = "리스트엑셀"
        '
        'btnListPrint
        '
        Me.btnListPrint.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListPrint.Appearance.Options.UseFont = True
        Me.btnListPrint.ImageOptions.Image = CType(resources.GetObject("btnListPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnListPrint.Location = New System.Drawing.Point(439, 33)
        Me.btnListPrint.Name = "btnListPrint"
        Me.btnListPrint.Size = New System.Drawing.Size(90, 32)
        Me.btnListPrint.TabIndex = 108
        Me.btnListPrint.Text = "리스트출력"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.Firebrick
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Location = New System.Drawing.Point(285, 112)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(244, 15)
        Me.LabelControl16.TabIndex = 12
        Me.LabelControl16.Text = "※ 유지기간은 당일 삽입을 1일로 계산합니다."
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.SystemColors.Highlight
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl5)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(542, 26)
        Me.PanelControl2.TabIndex = 11
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.SystemColors.Info
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(198, 15)
        Me.LabelControl5.TabIndex = 5
        Me.LabelControl5.Text = "※ 유치도뇨관 삽입 환자 전체 리스트"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Location = New System.Drawing.Point(201, 61)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl15.TabIndex = 10
        Me.LabelControl15.Text = "병동기준 :"
        '
        'cmbBs
        '
        Me.cmbBs.Location = New System.Drawing.Point(262, 60)
        Me.cmbBs.Name = "cmbBs"
        Me.cmbBs.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbBs.Size = New System.Drawing.Size(100, 18)
        Me.cmbBs.TabIndex = 9
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.Location = New System.Drawing.Point(201, 36)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl13.TabIndex = 8
        Me.LabelControl13.Text = "기준일자 :"
        '
        'dtp_ymd
        '
        Me.dtp_ymd.CalendarFont = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp_ymd.Location = New System.Drawing.Point(262, 34)
        Me.dtp_ymd.Name = "dtp_ymd"
        Me.dtp_ymd.Size = New System.Drawing.Size(168, 21)
        Me.dtp_ymd.TabIndex = 7
        '
        'chk03
        '
        Me.chk03.Location = New System.Drawing.Point(16, 83)
        Me.chk03.Name = "chk03"
        Me.chk03.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk03.Properties.Appearance.Options.UseFont = True
        Me.chk03.Properties.Caption = "제거된 환자만 보기"
        Me.chk03.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.chk03.Properties.RadioGroupIndex = 1
        Me.chk03.Size = New System.Drawing.Size(132, 20)
        Me.chk03.TabIndex = 2
        Me.chk03.TabStop = False
        '
        'chk02
        '
        Me.chk02.Location = New System.Drawing.Point(16, 59)
        Me.chk02.Name = "chk02"
        Me.chk02.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk02.Properties.Appearance.Options.UseFont = True
        Me.chk02.Properties.Caption = "전체환자 보기"
        Me.chk02.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.chk02.Properties.RadioGroupIndex = 1
        Me.chk02.Size = New System.Drawing.Size(101, 20)
        Me.chk02.TabIndex = 1
        Me.chk02.TabStop = False
        '
        'chk01
        '
        Me.chk01.EditValue = True
        Me.chk01.Location = New System.Drawing.Point(16, 34)
        Me.chk01.Name = "chk01"
        Me.chk01.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk01.Properties.Appearance.Options.UseFont = True
        Me.chk01.Properties.Caption = "삽입 유지중인 환자만 보기"
        Me.chk01.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Radio
        Me.chk01.Properties.RadioGroupIndex = 1
        Me.chk01.Size = New System.Drawing.Size(175, 20)
        Me.chk01.TabIndex = 0
        '
        'pnl02
        '
        Me.pnl02.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnl02.Controls.Add(Me.pnlMain)
        Me.pnl02.Controls.Add(Me.pnlTop)
        Me.pnl02.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl02.Location = New System.Drawing.Point(542, 0)
        Me.pnl02.Name = "pnl02"
        Me.pnl02.Size = New System.Drawing.Size(610, 471)
        Me.pnl02.TabIndex = 3
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.DimGray
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Location = New System.Drawing.Point(573, 59)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1, 148)
        Me.PanelControl1.TabIndex = 4
        '
        'pnlBack
        '
        Me.pnlBack.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBack.Controls.Add(Me.XtraTabControl1)
        Me.pnlBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBack.Location = New System.Drawing.Point(0, 0)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(1154, 498)
        Me.pnlBack.TabIndex = 5
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.Appearance.Options.UseFont = True
        Me.XtraTabControl1.AppearancePage.Header.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabControl1.AppearancePage.Header.Options.UseFont = True
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(1154, 498)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Appearance.Header.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XtraTabPage1.Appearance.Header.Options.UseFont = True
        Me.XtraTabPage1.Controls.Add(Me.pnl02)
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.pnl01)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(1152, 471)
        Me.XtraTabPage1.Text = "유치도뇨관 입력"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.pnlTongMain)
        Me.XtraTabPage2.Controls.Add(Me.pnlTongTop)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1152, 471)
        Me.XtraTabPage2.Text = "유치도뇨관 사용통계"
        '
        'pnlTongMain
        '
        Me.pnlTongMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTongMain.Controls.Add(Me.sprTongList)
        Me.pnlTongMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTongMain.Location = New System.Drawing.Point(0, 88)
        Me.pnlTongMain.Name = "pnlTongMain"
        Me.pnlTongMain.Size = New System.Drawing.Size(1152, 383)
        Me.pnlTongMain.TabIndex = 14
        '
        'sprTongList
        '
        Me.sprTongList.AccessibleDescription = "sprTongList, Sheet1, Row 0, Column 0"
        Me.sprTongList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprTongList.Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprTongList.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer3.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer3.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprTongList.HorizontalScrollBar.Renderer = FlatScrollBarRenderer3
        Me.sprTongList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.sprTongList.Location = New System.Drawing.Point(0, 0)
        Me.sprTongList.Name = "sprTongList"
        Me.sprTongList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprTongList_Sheet1})
        Me.sprTongList.Size = New System.Drawing.Size(1152, 383)
        Me.sprTongList.TabIndex = 0
        Me.sprTongList.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprTongList.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer), CType(CType(121, Byte), Integer))
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        FlatScrollBarRenderer1.BorderActiveColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer), CType(CType(171, Byte), Integer))
        FlatScrollBarRenderer1.TrackBarBackColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.sprTongList.VerticalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprTongList.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        '
        'sprTongList_Sheet1
        '
        Me.sprTongList_Sheet1.Reset()
        Me.sprTongList_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprTongList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprTongList_Sheet1.ColumnCount = 14
        Me.sprTongList_Sheet1.RowCount = 1
        Me.sprTongList_Sheet1.Cells.Get(0, 13).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnFooter.Columns.Default.Width = 72.0!
        Me.sprTongList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprTongList_Sheet1.ColumnFooter.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.ColumnFooter.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnFooter.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongList_Sheet1.ColumnFooter.Rows.Get(0).Locked = False
        Me.sprTongList_Sheet1.ColumnFooter.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "차트번호"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "성명"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 2).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "성"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 3).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "나이"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 4).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "생년월일"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "입원일자"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "퇴원일자"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "병실"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "진료실"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "삽입일자"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "제거일자"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 11).Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "사용일수"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).Value = "총재원일수"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).Value = "사용률"
        Me.sprTongList_Sheet1.ColumnHeader.Cells.Get(0, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.ColumnHeader.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.ColumnHeader.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongList_Sheet1.ColumnHeader.Rows.Get(0).Locked = False
        Me.sprTongList_Sheet1.ColumnHeader.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Default.Width = 72.0!
        Me.sprTongList_Sheet1.Columns.Get(0).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprTongList_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprTongList_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(0).Width = 87.0!
        Me.sprTongList_Sheet1.Columns.Get(1).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprTongList_Sheet1.Columns.Get(1).Label = "성명"
        Me.sprTongList_Sheet1.Columns.Get(1).Tag = "성명"
        Me.sprTongList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(1).Width = 97.0!
        Me.sprTongList_Sheet1.Columns.Get(2).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(2).Label = "성"
        Me.sprTongList_Sheet1.Columns.Get(2).Tag = "성"
        Me.sprTongList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(2).Width = 30.0!
        Me.sprTongList_Sheet1.Columns.Get(3).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(3).Label = "나이"
        Me.sprTongList_Sheet1.Columns.Get(3).Tag = "나이"
        Me.sprTongList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprTongList_Sheet1.Columns.Get(4).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(4).Label = "생년월일"
        Me.sprTongList_Sheet1.Columns.Get(4).Tag = "생년월일"
        Me.sprTongList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(4).Width = 92.0!
        Me.sprTongList_Sheet1.Columns.Get(5).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(5).Label = "입원일자"
        Me.sprTongList_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprTongList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(5).Width = 92.0!
        Me.sprTongList_Sheet1.Columns.Get(6).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(6).Label = "퇴원일자"
        Me.sprTongList_Sheet1.Columns.Get(6).Tag = "퇴원일자"
        Me.sprTongList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(6).Width = 92.0!
        Me.sprTongList_Sheet1.Columns.Get(7).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(7).Label = "병실"
        Me.sprTongList_Sheet1.Columns.Get(7).Tag = "병실"
        Me.sprTongList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(7).Width = 109.0!
        Me.sprTongList_Sheet1.Columns.Get(8).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(8).Label = "진료실"
        Me.sprTongList_Sheet1.Columns.Get(8).Tag = "진료실"
        Me.sprTongList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(8).Width = 52.0!
        Me.sprTongList_Sheet1.Columns.Get(9).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(9).Label = "삽입일자"
        Me.sprTongList_Sheet1.Columns.Get(9).Tag = "삽입일자"
        Me.sprTongList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(9).Width = 92.0!
        Me.sprTongList_Sheet1.Columns.Get(10).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(10).Label = "제거일자"
        Me.sprTongList_Sheet1.Columns.Get(10).Tag = "제거일자"
        Me.sprTongList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(10).Width = 92.0!
        Me.sprTongList_Sheet1.Columns.Get(11).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprTongList_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprTongList_Sheet1.Columns.Get(11).Label = "사용일수"
        Me.sprTongList_Sheet1.Columns.Get(11).Tag = "사용일수"
        Me.sprTongList_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(11).Width = 75.0!
        Me.sprTongList_Sheet1.Columns.Get(12).BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprTongList_Sheet1.Columns.Get(12).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprTongList_Sheet1.Columns.Get(12).Label = "총재원일수"
        Me.sprTongList_Sheet1.Columns.Get(12).Tag = "총재원일수"
        Me.sprTongList_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(12).Width = 75.0!
        Me.sprTongList_Sheet1.Columns.Get(13).BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.sprTongList_Sheet1.Columns.Get(13).CellType = PercentCellType1
        Me.sprTongList_Sheet1.Columns.Get(13).Font = New System.Drawing.Font("맑은 고딕", 11.0!)
        Me.sprTongList_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(13).Label = "사용률"
        Me.sprTongList_Sheet1.Columns.Get(13).Tag = "사용률"
        Me.sprTongList_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprTongList_Sheet1.Columns.Get(13).Width = 75.0!
        Me.sprTongList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.DefaultStyle.Locked = False
        Me.sprTongList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprTongList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprTongList_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ExtendedSelect
        Me.sprTongList_Sheet1.Protect = True
        Me.sprTongList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprTongList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprTongList_Sheet1.Rows.Default.Height = 26.0!
        Me.sprTongList_Sheet1.Rows.Get(0).Font = New System.Drawing.Font("맑은 고딕", 9.0!)
        Me.sprTongList_Sheet1.Rows.Get(0).ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.sprTongList_Sheet1.Rows.Get(0).Height = 16.0!
        Me.sprTongList_Sheet1.Rows.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprTongList_Sheet1.Rows.Get(0).Locked = False
        Me.sprTongList_Sheet1.Rows.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Bottom
        Me.sprTongList_Sheet1.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
        Me.sprTongList_Sheet1.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
        Me.sprTongList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprTongList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprTongList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        '  Set ReferenceStyle back to Default
        Me.sprTongList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.Default
        '
        'pnlTongTop
        '
        Me.pnlTongTop.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTongTop.Controls.Add(Me.LabelControl21)
        Me.pnlTongTop.Controls.Add(Me.dtiTongEymd)
        Me.pnlTongTop.Controls.Add(Me.dtiTongSymd)
        Me.pnlTongTop.Controls.Add(Me.btnSearchTong)
        Me.pnlTongTop.Controls.Add(Me.btnTongExit)
        Me.pnlTongTop.Controls.Add(Me.btnTongExcel)
        Me.pnlTongTop.Controls.Add(Me.btnTongPrint)
        Me.pnlTongTop.Controls.Add(Me.PanelControl5)
        Me.pnlTongTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTongTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTongTop.Name = "pnlTongTop"
        Me.pnlTongTop.Size = New System.Drawing.Size(1152, 88)
        Me.pnlTongTop.TabIndex = 13
        '
        'LabelControl21
        '
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.Location = New System.Drawing.Point(148, 49)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(8, 15)
        Me.LabelControl21.TabIndex = 125
        Me.LabelControl21.Text = "~"
        '
        'dtiTongEymd
        '
        '
        '
        '
        Me.dtiTongEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiTongEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiTongEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiTongEymd.ButtonDropDown.Visible = True
        Me.dtiTongEymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dtiTongEymd.IsPopupCalendarOpen = False
        Me.dtiTongEymd.Location = New System.Drawing.Point(162, 45)
        '
        '
        '
        Me.dtiTongEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiTongEymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiTongEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongEymd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dtiTongEymd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dtiTongEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dtiTongEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTongEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiTongEymd.Name = "dtiTongEymd"
        Me.dtiTongEymd.Size = New System.Drawing.Size(110, 23)
        Me.dtiTongEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiTongEymd.TabIndex = 124
        Me.dtiTongEymd.Value = New Date(2024, 7, 31, 0, 0, 0, 0)
        '
        'dtiTongSymd
        '
        '
        '
        '
        Me.dtiTongSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiTongSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        '
        '
        Me.dtiTongSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.dtiTongSymd.ButtonDropDown.Visible = True
        Me.dtiTongSymd.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        '
        '
        Me.dtiTongSymd.IsPopupCalendarOpen = False
        Me.dtiTongSymd.Location = New System.Drawing.Point(32, 45)
        '
        '
        '
        Me.dtiTongSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiTongSymd.MonthCalendar.ClearButtonVisible = True
        '
        '
        '
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.BackColor = System.Drawing.SystemColors.Control
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2 = System.Drawing.SystemColors.Control
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiTongSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongSymd.MonthCalendar.DisplayMonth = New Date(2024, 7, 1, 0, 0, 0, 0)
        Me.dtiTongSymd.MonthCalendar.NavigationBackgroundStyle.BackColor = System.Drawing.Color.Gainsboro
        Me.dtiTongSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2 = System.Drawing.Color.Gainsboro
        Me.dtiTongSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiTongSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiTongSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiTongSymd.Name = "dtiTongSymd"
        Me.dtiTongSymd.Size = New System.Drawing.Size(110, 23)
        Me.dtiTongSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiTongSymd.TabIndex = 123
        '
        'btnSearchTong
        '
        Me.btnSearchTong.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchTong.Appearance.Options.UseFont = True
        Me.btnSearchTong.ImageOptions.Image = CType(resources.GetObject("btnSearchTong.ImageOptions.Image"), System.Drawing.Image)
        Me.btnSearchTong.Location = New System.Drawing.Point(681, 33)
        Me.btnSearchTong.Name = "btnSearchTong"
        Me.btnSearchTong.Size = New System.Drawing.Size(110, 47)
        Me.btnSearchTong.TabIndex = 122
        Me.btnSearchTong.Text = "조회"
        '
        'btnTongExit
        '
        Me.btnTongExit.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTongExit.Appearance.Options.UseFont = True
        Me.btnTongExit.ImageOptions.Image = CType(resources.GetObject("btnTongExit.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTongExit.Location = New System.Drawing.Point(1030, 33)
        Me.btnTongExit.Name = "btnTongExit"
        Me.btnTongExit.Size = New System.Drawing.Size(110, 47)
        Me.btnTongExit.TabIndex = 121
        Me.btnTongExit.Text = "종료"
        '
        'btnTongExcel
        '
        Me.btnTongExcel.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTongExcel.Appearance.Options.UseFont = True
        Me.btnTongExcel.ImageOptions.Image = CType(resources.GetObject("btnTongExcel.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTongExcel.Location = New System.Drawing.Point(914, 33)
        Me.btnTongExcel.Name = "btnTongExcel"
        Me.btnTongExcel.Size = New System.Drawing.Size(110, 47)
        Me.btnTongExcel.TabIndex = 120
        Me.btnTongExcel.Text = "리스트엑셀"
        '
        'btnTongPrint
        '
        Me.btnTongPrint.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTongPrint.Appearance.Options.UseFont = True
        Me.btnTongPrint.ImageOptions.Image = CType(resources.GetObject("btnTongPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTongPrint.Location = New System.Drawing.Point(797, 33)
        Me.btnTongPrint.Name = "btnTongPrint"
        Me.btnTongPrint.Size = New System.Drawing.Size(110, 47)
        Me.btnTongPrint.TabIndex = 119
        Me.btnTongPrint.Text = "리스트출력"
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl20)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1152, 26)
        Me.PanelControl5.TabIndex = 12
        '
        'LabelControl20
        '
        Me.LabelControl20.Appearance.Font = New System.Drawing.Font("맑은 고딕", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelControl20.Appearance.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.LabelControl20.Appearance.Options.UseFont = True
        Me.LabelControl20.Appearance.Options.UseForeColor = True
        Me.LabelControl20.Location = New System.Drawing.Point(12, 6)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(130, 15)
        Me.LabelControl20.TabIndex = 5
        Me.LabelControl20.Text = "※ 유치도뇨관 사용 통계"
        '
        'frmCatheterMng
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1154, 498)
        Me.Controls.Add(Me.pnlBack)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmCatheterMng"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "유치도뇨관 삽입관리"
        CType(Me.pnlTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTop.ResumeLayout(False)
        Me.pnlTop.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.cmbSaup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.pnlSpr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSpr.ResumeLayout(False)
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlInsert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInsert.ResumeLayout(False)
        Me.pnlInsert.PerformLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.dti_removeYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti_insertYmd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtrTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtiTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl01.ResumeLayout(False)
        CType(Me.pnl01Spr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl01Spr.ResumeLayout(False)
        CType(Me.sprAllList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprAllList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl01Top, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl01Top.ResumeLayout(False)
        Me.pnl01Top.PerformLayout()
        CType(Me.pnlPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPeriod.ResumeLayout(False)
        Me.pnlPeriod.PerformLayout()
        CType(Me.dti_Eymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dti_Symd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbJinchal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.cmbBs.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk03.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk02.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chk01.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnl02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl02.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.pnlTongMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTongMain.ResumeLayout(False)
        CType(Me.sprTongList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprTongList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlTongTop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTongTop.ResumeLayout(False)
        Me.pnlTongTop.PerformLayout()
        CType(Me.dtiTongEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiTongSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
