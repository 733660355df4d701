Partial Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim ComplexBorder11 As FarPoint.Win.ComplexBorder = New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, System.Drawing.Color.Blue), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
        Dim TextCellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType25 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType26 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType27 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType28 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType29 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType30 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType31 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType32 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType33 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType34 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType35 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType36 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType37 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType38 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType39 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType40 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType41 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType42 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType43 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType44 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType45 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType46 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType47 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType48 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType49 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType50 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType51 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType52 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType53 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType54 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType55 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType56 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType57 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType58 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType59 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType60 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType61 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType62 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType63 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType64 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType65 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType66 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType67 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType68 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType69 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType70 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType71 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType72 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType73 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType74 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType75 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType76 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType77 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType78 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType79 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType80 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType81 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType82 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType83 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType84 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType85 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType86 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType87 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType88 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType89 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType90 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType91 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType92 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType93 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType94 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType95 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType96 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType97 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType98 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType99 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType100 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim TextCellType101 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMixPrint))
        Me.pnlTop = New DevComponents.DotNetBar.PanelEx()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optSuname = New System.Windows.Forms.RadioButton()
        Me.optChart = New System.Windows.Forms.RadioButton()
        Me.optBD = New System.Windows.Forms.RadioButton()
        Me.btnSearch = New DevComponents.DotNetBar.ButtonX()
        Me.btnBarcode = New DevComponents.DotNetBar.ButtonX()
        Me.btnReprint = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmbBD2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.optNo = New System.Windows.Forms.RadioButton()
        Me.optOK = New System.Windows.Forms.RadioButton()
        Me.optAll = New System.Windows.Forms.RadioButton()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbYongbup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.lblYongbup = New System.Windows.Forms.Label()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbBD = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbJinchal = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbSaup = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.dtiEymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.dtiSymd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.lblYmd = New System.Windows.Forms.Label()
        Me.sePrintMaesu = New DevExpress.XtraEditors.SpinEdit()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.stabList = New DevComponents.DotNetBar.TabStrip()
        Me.tabi수액 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi투약 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi주사 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi첩약 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi약카드 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi표지 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.sprList = New FarPoint.Win.Spread.FpSpread()
        Me.sprList_수액 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_투약 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_주사 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprList_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.spnlGubun = New DevExpress.Utils.Layout.StackPanel()
        Me.cmbMok = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.pnlTop.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StackPanel1.SuspendLayout()
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sePrintMaesu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_수액, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_투약, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_주사, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnlGubun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spnlGubun.SuspendLayout()
        CType(Me.cmbMok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlTop.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.pnlTop.Controls.Add(Me.Panel1)
        Me.pnlTop.Controls.Add(Me.btnSearch)
        Me.pnlTop.Controls.Add(Me.btnBarcode)
        Me.pnlTop.Controls.Add(Me.btnReprint)
        Me.pnlTop.Controls.Add(Me.btnCancel)
        Me.pnlTop.Controls.Add(Me.btnExit)
        Me.pnlTop.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Location = New System.Drawing.Point(0, 0)
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(998, 31)
        '
        '
        '
        Me.pnlTop.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.pnlTop.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnlTop.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.pnlTop.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnlTop.Style.Font = New System.Drawing.Font("굴림", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.pnlTop.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ItemText
        Me.pnlTop.Style.GradientAngle = 90
        Me.pnlTop.Style.MarginLeft = 5
        Me.pnlTop.TabIndex = 4
        Me.pnlTop.Text = "바코드출력"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.optSuname)
        Me.Panel1.Controls.Add(Me.optChart)
        Me.Panel1.Controls.Add(Me.optBD)
        Me.Panel1.Location = New System.Drawing.Point(318, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(246, 24)
        Me.Panel1.TabIndex = 5
        '
        'optSuname
        '
        Me.optSuname.AutoSize = True
        Me.optSuname.Location = New System.Drawing.Point(157, 4)
        Me.optSuname.Name = "optSuname"
        Me.optSuname.Size = New System.Drawing.Size(83, 16)
        Me.optSuname.TabIndex = 2
        Me.optSuname.Text = "수진자명순"
        Me.optSuname.UseVisualStyleBackColor = True
        '
        'optChart
        '
        Me.optChart.AutoSize = True
        Me.optChart.Location = New System.Drawing.Point(68, 4)
        Me.optChart.Name = "optChart"
        Me.optChart.Size = New System.Drawing.Size(83, 16)
        Me.optChart.TabIndex = 1
        Me.optChart.Text = "차트번호순"
        Me.optChart.UseVisualStyleBackColor = True
        '
        'optBD
        '
        Me.optBD.AutoSize = True
        Me.optBD.Checked = True
        Me.optBD.Location = New System.Drawing.Point(3, 4)
        Me.optBD.Name = "optBD"
        Me.optBD.Size = New System.Drawing.Size(59, 16)
        Me.optBD.TabIndex = 0
        Me.optBD.TabStop = True
        Me.optBD.Text = "병동순"
        Me.optBD.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearch.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSearch.Location = New System.Drawing.Point(734, 4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(50, 23)
        Me.btnSearch.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSearch.TabIndex = 0
        Me.btnSearch.Text = "조회"
        '
        'btnBarcode
        '
        Me.btnBarcode.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBarcode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBarcode.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBarcode.Location = New System.Drawing.Point(786, 4)
        Me.btnBarcode.Name = "btnBarcode"
        Me.btnBarcode.Size = New System.Drawing.Size(50, 23)
        Me.btnBarcode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBarcode.TabIndex = 1
        Me.btnBarcode.Text = "바코드"
        '
        'btnReprint
        '
        Me.btnReprint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnReprint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReprint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnReprint.Location = New System.Drawing.Point(838, 4)
        Me.btnReprint.Name = "btnReprint"
        Me.btnReprint.Size = New System.Drawing.Size(50, 23)
        Me.btnReprint.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnReprint.TabIndex = 2
        Me.btnReprint.Text = "재출력"
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(890, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(50, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "취소"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnExit.Location = New System.Drawing.Point(942, 4)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(50, 23)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnExit.TabIndex = 4
        Me.btnExit.Text = "종료"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.spnlGubun)
        Me.Panel2.Controls.Add(Me.cmbBD2)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.cmbYongbup)
        Me.Panel2.Controls.Add(Me.lblYongbup)
        Me.Panel2.Controls.Add(Me.txtChart)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.cmbBD)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.cmbJinchal)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cmbSaup)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.StackPanel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Font = New System.Drawing.Font("돋움", 10.0!)
        Me.Panel2.Location = New System.Drawing.Point(0, 31)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(998, 68)
        Me.Panel2.TabIndex = 5
        '
        'cmbBD2
        '
        Me.cmbBD2.DisplayMember = "Text"
        Me.cmbBD2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD2.FormattingEnabled = True
        Me.cmbBD2.ItemHeight = 18
        Me.cmbBD2.Location = New System.Drawing.Point(502, 6)
        Me.cmbBD2.Name = "cmbBD2"
        Me.cmbBD2.Size = New System.Drawing.Size(92, 24)
        Me.cmbBD2.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBD2.TabIndex = 12
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.optNo)
        Me.Panel3.Controls.Add(Me.optOK)
        Me.Panel3.Controls.Add(Me.optAll)
        Me.Panel3.Location = New System.Drawing.Point(807, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(185, 24)
        Me.Panel3.TabIndex = 3
        '
        'optNo
        '
        Me.optNo.AutoSize = True
        Me.optNo.Checked = True
        Me.optNo.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optNo.Location = New System.Drawing.Point(121, 3)
        Me.optNo.Name = "optNo"
        Me.optNo.Size = New System.Drawing.Size(59, 16)
        Me.optNo.TabIndex = 2
        Me.optNo.TabStop = True
        Me.optNo.Text = "미처리"
        Me.optNo.UseVisualStyleBackColor = True
        '
        'optOK
        '
        Me.optOK.AutoSize = True
        Me.optOK.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optOK.Location = New System.Drawing.Point(62, 3)
        Me.optOK.Name = "optOK"
        Me.optOK.Size = New System.Drawing.Size(47, 16)
        Me.optOK.TabIndex = 1
        Me.optOK.Text = "처리"
        Me.optOK.UseVisualStyleBackColor = True
        '
        'optAll
        '
        Me.optAll.AutoSize = True
        Me.optAll.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.optAll.Location = New System.Drawing.Point(3, 3)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(47, 16)
        Me.optAll.TabIndex = 0
        Me.optAll.Text = "전체"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.Location = New System.Drawing.Point(740, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 21)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "처리여부"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbYongbup
        '
        Me.cmbYongbup.DisplayMember = "Text"
        Me.cmbYongbup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYongbup.FormattingEnabled = True
        Me.cmbYongbup.ItemHeight = 18
        Me.cmbYongbup.Location = New System.Drawing.Point(299, 36)
        Me.cmbYongbup.Name = "cmbYongbup"
        Me.cmbYongbup.Size = New System.Drawing.Size(217, 24)
        Me.cmbYongbup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbYongbup.TabIndex = 5
        '
        'lblYongbup
        '
        Me.lblYongbup.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblYongbup.Location = New System.Drawing.Point(249, 38)
        Me.lblYongbup.Name = "lblYongbup"
        Me.lblYongbup.Size = New System.Drawing.Size(46, 21)
        Me.lblYongbup.TabIndex = 8
        Me.lblYongbup.Text = "용법"
        Me.lblYongbup.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.ButtonCustom.Text = "ALL"
        Me.txtChart.ButtonCustom.Visible = True
        Me.txtChart.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChart.ButtonCustom2.Visible = True
        Me.txtChart.Location = New System.Drawing.Point(68, 36)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(182, 23)
        Me.txtChart.TabIndex = 4
        Me.txtChart.WatermarkBehavior = DevComponents.DotNetBar.eWatermarkBehavior.HideNonFocused
        Me.txtChart.WatermarkText = "전체조회"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 21)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "차트번호"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbBD
        '
        Me.cmbBD.DisplayMember = "Text"
        Me.cmbBD.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbBD.FormattingEnabled = True
        Me.cmbBD.ItemHeight = 18
        Me.cmbBD.Location = New System.Drawing.Point(410, 6)
        Me.cmbBD.Name = "cmbBD"
        Me.cmbBD.Size = New System.Drawing.Size(92, 24)
        Me.cmbBD.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbBD.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.Location = New System.Drawing.Point(368, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "병동"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 18
        Me.cmbJinchal.Location = New System.Drawing.Point(264, 6)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(100, 24)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbJinchal.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.Location = New System.Drawing.Point(211, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "진료실"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbSaup
        '
        Me.cmbSaup.DisplayMember = "Text"
        Me.cmbSaup.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbSaup.FormattingEnabled = True
        Me.cmbSaup.ItemHeight = 18
        Me.cmbSaup.Location = New System.Drawing.Point(68, 6)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(137, 24)
        Me.cmbSaup.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbSaup.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "사업자"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StackPanel1
        '
        Me.StackPanel1.Controls.Add(Me.dtiEymd)
        Me.StackPanel1.Controls.Add(Me.dtiSymd)
        Me.StackPanel1.Controls.Add(Me.lblYmd)
        Me.StackPanel1.Controls.Add(Me.sePrintMaesu)
        Me.StackPanel1.Controls.Add(Me.Label5)
        Me.StackPanel1.LayoutDirection = DevExpress.Utils.Layout.StackPanelLayoutDirection.RightToLeft
        Me.StackPanel1.Location = New System.Drawing.Point(522, 34)
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(469, 33)
        Me.StackPanel1.TabIndex = 15
        '
        'dtiEymd
        '
        '
        '
        '
        Me.dtiEymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiEymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiEymd.ButtonDropDown.Visible = True
        Me.dtiEymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
        Me.dtiEymd.IsPopupCalendarOpen = False
        Me.dtiEymd.Location = New System.Drawing.Point(333, 6)
        '
        '
        '
        Me.dtiEymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiEymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiEymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.DisplayMonth = New Date(2018, 3, 1, 0, 0, 0, 0)
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiEymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiEymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiEymd.Name = "dtiEymd"
        Me.dtiEymd.Size = New System.Drawing.Size(133, 21)
        Me.dtiEymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiEymd.TabIndex = 15
        Me.dtiEymd.Visible = False
        '
        'dtiSymd
        '
        '
        '
        '
        Me.dtiSymd.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.dtiSymd.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDownArrow
        Me.dtiSymd.ButtonDropDown.Visible = True
        Me.dtiSymd.InputHorizontalAlignment = DevComponents.Editors.eHorizontalAlignment.Near
        Me.dtiSymd.IsPopupCalendarOpen = False
        Me.dtiSymd.Location = New System.Drawing.Point(194, 6)
        '
        '
        '
        Me.dtiSymd.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.dtiSymd.MonthCalendar.ClearButtonVisible = True
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.dtiSymd.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.DisplayMonth = New Date(2018, 3, 1, 0, 0, 0, 0)
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.dtiSymd.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.dtiSymd.MonthCalendar.TodayButtonVisible = True
        Me.dtiSymd.Name = "dtiSymd"
        Me.dtiSymd.Size = New System.Drawing.Size(133, 21)
        Me.dtiSymd.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.dtiSymd.TabIndex = 6
        '
        'lblYmd
        '
        Me.lblYmd.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblYmd.Location = New System.Drawing.Point(118, 6)
        Me.lblYmd.Name = "lblYmd"
        Me.lblYmd.Size = New System.Drawing.Size(70, 21)
        Me.lblYmd.TabIndex = 11
        Me.lblYmd.Text = "진료일자"
        Me.lblYmd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'sePrintMaesu
        '
        Me.sePrintMaesu.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePrintMaesu.Location = New System.Drawing.Point(78, 6)
        Me.sePrintMaesu.Name = "sePrintMaesu"
        Me.sePrintMaesu.Properties.Appearance.Options.UseFont = True
        Me.sePrintMaesu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sePrintMaesu.Properties.IsFloatValue = False
        Me.sePrintMaesu.Properties.MaskSettings.Set("mask", "N00")
        Me.sePrintMaesu.Properties.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.sePrintMaesu.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.sePrintMaesu.Size = New System.Drawing.Size(34, 20)
        Me.sePrintMaesu.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.Location = New System.Drawing.Point(1, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 21)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "출력매수"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'stabList
        '
        Me.stabList.AutoHideSystemBox = True
        Me.stabList.AutoSelectAttachedControl = True
        Me.stabList.CanReorderTabs = False
        Me.stabList.CloseButtonVisible = False
        Me.stabList.Dock = System.Windows.Forms.DockStyle.Top
        Me.stabList.Location = New System.Drawing.Point(0, 99)
        Me.stabList.Name = "stabList"
        Me.stabList.SelectedTab = Me.tabi투약
        Me.stabList.SelectedTabFont = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold)
        Me.stabList.Size = New System.Drawing.Size(998, 23)
        Me.stabList.Style = DevComponents.DotNetBar.eTabStripStyle.Office2007Document
        Me.stabList.TabAlignment = DevComponents.DotNetBar.eTabStripAlignment.Bottom
        Me.stabList.TabIndex = 13
        Me.stabList.TabLayoutType = DevComponents.DotNetBar.eTabLayoutType.FixedWithNavigationBox
        Me.stabList.Tabs.Add(Me.tabi수액)
        Me.stabList.Tabs.Add(Me.tabi투약)
        Me.stabList.Tabs.Add(Me.tabi주사)
        Me.stabList.Tabs.Add(Me.tabi첩약)
        Me.stabList.Tabs.Add(Me.tabi약카드)
        Me.stabList.Tabs.Add(Me.tabi표지)
        '
        'tabi수액
        '
        Me.tabi수액.Name = "tabi수액"
        Me.tabi수액.Text = "수액"
        '
        'tabi투약
        '
        Me.tabi투약.Name = "tabi투약"
        Me.tabi투약.Text = "투약"
        '
        'tabi주사
        '
        Me.tabi주사.Name = "tabi주사"
        Me.tabi주사.Text = "주사"
        '
        'tabi첩약
        '
        Me.tabi첩약.Name = "tabi첩약"
        Me.tabi첩약.Text = "첩약"
        '
        'tabi약카드
        '
        Me.tabi약카드.Name = "tabi약카드"
        Me.tabi약카드.Text = "약카드"
        '
        'tabi표지
        '
        Me.tabi표지.Name = "tabi표지"
        Me.tabi표지.Text = "표지"
        '
        'sprList
        '
        Me.sprList.AccessibleDescription = "sprList, 수액, Row 0, Column 0"
        Me.sprList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprList.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Always
        Me.sprList.Location = New System.Drawing.Point(0, 122)
        Me.sprList.Name = "sprList"
        NamedStyle1.BackColor = System.Drawing.Color.White
        NamedStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        NamedStyle1.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        FlatColumnHeaderRenderer1.ActiveFontStyle = System.Drawing.FontStyle.Regular
        FlatColumnHeaderRenderer1.BackColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.BackColor2 = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.DarkColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Font = Nothing
        FlatColumnHeaderRenderer1.ForeColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnHeaderRenderer1.Name = Nothing
        FlatColumnHeaderRenderer1.TextRotationAngle = 0.0R
        FlatColumnHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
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
        FlatFilterBarHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatFilterBarHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatFilterBarHeaderRenderer1.Name = Nothing
        FlatFilterBarHeaderRenderer1.TextRotationAngle = 0.0R
        FlatFilterBarHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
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
        FlatColumnFooterRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatColumnFooterRenderer1.LightColor = System.Drawing.Color.Empty
        FlatColumnFooterRenderer1.Name = Nothing
        FlatColumnFooterRenderer1.TextRotationAngle = 0.0R
        FlatColumnFooterRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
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
        FlatRowHeaderRenderer1.HorizontalAlignment = FarPoint.Win.HorizontalAlignment.Left
        FlatRowHeaderRenderer1.LightColor = System.Drawing.Color.Empty
        FlatRowHeaderRenderer1.Name = Nothing
        FlatRowHeaderRenderer1.TextRotationAngle = 0.0R
        FlatRowHeaderRenderer1.VerticalAlignment = FarPoint.Win.VerticalAlignment.Top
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
        Me.sprList.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprList_수액, Me.sprList_투약, Me.sprList_주사, Me.sprList_Sheet1, Me.sprList_Sheet2})
        Me.sprList.Size = New System.Drawing.Size(998, 572)
        Me.sprList.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.sprList.NamedStyles.AddRange(New FarPoint.Win.Spread.NamedStyle() {NamedStyle1, NamedStyle2, NamedStyle3, NamedStyle4, NamedStyle5, NamedStyle6, NamedStyle7, NamedStyle8})
        Me.sprList.TabIndex = 14
        Me.sprList.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        '
        'sprList_수액
        '
        Me.sprList_수액.Reset()
        Me.sprList_수액.SheetName = "수액"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_수액.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_수액.ColumnCount = 28
        Me.sprList_수액.ColumnHeader.RowCount = 2
        Me.sprList_수액.RowCount = 1
        Me.sprList_수액.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_수액.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_수액.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_수액.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_수액.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_수액.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 4).Value = "성/나이"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 4
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 5).Value = "수액"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 9).Value = "처리"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 4
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 10).Value = "Mix"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 14).Value = "jyAuto"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 15).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 15).Value = "사"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 16).Value = "차트번호"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 17).Value = "유"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 18).Value = "진"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 19).Value = "성"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 20).Value = "나이"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 21).Value = "병실"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 22).Value = "수액코드"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 23).Value = "수액명칭"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 24).Value = "구분"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 25).Value = "Row"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 26).Value = "수진자명"
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprList_수액.ColumnHeader.Cells.Get(0, 27).Value = "주사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시간"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 5).Value = "코드"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 7).Value = "일투"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 8).Value = "D"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 10).Value = "코드"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 11).Value = "명칭"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 12).Value = "일투"
        Me.sprList_수액.ColumnHeader.Cells.Get(1, 13).Value = "D"
        Me.sprList_수액.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_수액.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_수액.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.Columns.Get(0).Tag = "C"
        Me.sprList_수액.Columns.Get(0).Width = 20.0!
        Me.sprList_수액.Columns.Get(1).CellType = TextCellType1
        Me.sprList_수액.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(1).Locked = True
        Me.sprList_수액.Columns.Get(1).Tag = "병실"
        Me.sprList_수액.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(2).CellType = TextCellType2
        Me.sprList_수액.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(2).Locked = True
        Me.sprList_수액.Columns.Get(2).Tag = "차트번호"
        Me.sprList_수액.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(2).Width = 68.0!
        Me.sprList_수액.Columns.Get(3).CellType = TextCellType3
        Me.sprList_수액.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(3).Locked = True
        Me.sprList_수액.Columns.Get(3).Tag = "수진자"
        Me.sprList_수액.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(4).Border = ComplexBorder11
        Me.sprList_수액.Columns.Get(4).CellType = TextCellType4
        Me.sprList_수액.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(4).Locked = True
        Me.sprList_수액.Columns.Get(4).Tag = "성나이"
        Me.sprList_수액.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(5).CellType = TextCellType5
        Me.sprList_수액.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(5).Label = "코드"
        Me.sprList_수액.Columns.Get(5).Locked = True
        Me.sprList_수액.Columns.Get(5).Tag = "수액코드"
        Me.sprList_수액.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(6).CellType = TextCellType6
        Me.sprList_수액.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(6).Label = "명칭"
        Me.sprList_수액.Columns.Get(6).Locked = True
        Me.sprList_수액.Columns.Get(6).Tag = "수액명칭"
        Me.sprList_수액.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(6).Width = 190.0!
        Me.sprList_수액.Columns.Get(7).CellType = TextCellType7
        Me.sprList_수액.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(7).Label = "일투"
        Me.sprList_수액.Columns.Get(7).Locked = True
        Me.sprList_수액.Columns.Get(7).Tag = "수액일투"
        Me.sprList_수액.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(8).CellType = TextCellType8
        Me.sprList_수액.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(8).Label = "D"
        Me.sprList_수액.Columns.Get(8).Locked = True
        Me.sprList_수액.Columns.Get(8).Tag = "수액D"
        Me.sprList_수액.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(8).Width = 22.0!
        Me.sprList_수액.Columns.Get(9).CellType = TextCellType9
        Me.sprList_수액.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(9).Locked = True
        Me.sprList_수액.Columns.Get(9).Tag = "처리"
        Me.sprList_수액.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(9).Width = 20.0!
        Me.sprList_수액.Columns.Get(10).CellType = TextCellType10
        Me.sprList_수액.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(10).Label = "코드"
        Me.sprList_수액.Columns.Get(10).Locked = True
        Me.sprList_수액.Columns.Get(10).Tag = "Mix코드"
        Me.sprList_수액.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(11).CellType = TextCellType11
        Me.sprList_수액.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(11).Label = "명칭"
        Me.sprList_수액.Columns.Get(11).Locked = True
        Me.sprList_수액.Columns.Get(11).Tag = "Mix명칭"
        Me.sprList_수액.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(11).Width = 165.0!
        Me.sprList_수액.Columns.Get(12).CellType = TextCellType12
        Me.sprList_수액.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(12).Label = "일투"
        Me.sprList_수액.Columns.Get(12).Locked = True
        Me.sprList_수액.Columns.Get(12).Tag = "Mix일투"
        Me.sprList_수액.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(13).CellType = TextCellType13
        Me.sprList_수액.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(13).Label = "D"
        Me.sprList_수액.Columns.Get(13).Locked = True
        Me.sprList_수액.Columns.Get(13).Tag = "MixD"
        Me.sprList_수액.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(13).Width = 22.0!
        Me.sprList_수액.Columns.Get(14).CellType = TextCellType14
        Me.sprList_수액.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(14).Locked = True
        Me.sprList_수액.Columns.Get(14).Tag = "jyAuto"
        Me.sprList_수액.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(15).CellType = TextCellType15
        Me.sprList_수액.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(15).Locked = True
        Me.sprList_수액.Columns.Get(15).Tag = "사."
        Me.sprList_수액.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(16).CellType = TextCellType16
        Me.sprList_수액.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(16).Locked = True
        Me.sprList_수액.Columns.Get(16).Tag = "차트번호."
        Me.sprList_수액.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(17).CellType = TextCellType17
        Me.sprList_수액.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(17).Locked = True
        Me.sprList_수액.Columns.Get(17).Tag = "유."
        Me.sprList_수액.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(18).CellType = TextCellType18
        Me.sprList_수액.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(18).Locked = True
        Me.sprList_수액.Columns.Get(18).Tag = "진."
        Me.sprList_수액.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(19).CellType = TextCellType19
        Me.sprList_수액.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(19).Locked = True
        Me.sprList_수액.Columns.Get(19).Tag = "성."
        Me.sprList_수액.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(20).CellType = TextCellType20
        Me.sprList_수액.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_수액.Columns.Get(20).Locked = True
        Me.sprList_수액.Columns.Get(20).Tag = "나이."
        Me.sprList_수액.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(21).CellType = TextCellType21
        Me.sprList_수액.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(21).Locked = True
        Me.sprList_수액.Columns.Get(21).Tag = "병실."
        Me.sprList_수액.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(22).CellType = TextCellType22
        Me.sprList_수액.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(22).Locked = True
        Me.sprList_수액.Columns.Get(22).Tag = "수액코드."
        Me.sprList_수액.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(23).CellType = TextCellType23
        Me.sprList_수액.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(23).Locked = True
        Me.sprList_수액.Columns.Get(23).Tag = "수액명칭."
        Me.sprList_수액.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(24).CellType = TextCellType24
        Me.sprList_수액.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(24).Locked = True
        Me.sprList_수액.Columns.Get(24).Tag = "구분."
        Me.sprList_수액.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(25).CellType = TextCellType25
        Me.sprList_수액.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(25).Locked = True
        Me.sprList_수액.Columns.Get(25).Tag = "Row."
        Me.sprList_수액.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(26).CellType = TextCellType26
        Me.sprList_수액.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_수액.Columns.Get(26).Locked = True
        Me.sprList_수액.Columns.Get(26).Tag = "수진자명."
        Me.sprList_수액.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.Columns.Get(27).CellType = TextCellType27
        Me.sprList_수액.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_수액.Columns.Get(27).Locked = True
        Me.sprList_수액.Columns.Get(27).Tag = "주사시간"
        Me.sprList_수액.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_수액.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.DefaultStyle.Locked = False
        Me.sprList_수액.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_수액.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.FilterBar.DefaultStyle.Locked = False
        Me.sprList_수액.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_수액.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.FilterBarHeaderStyle.Locked = False
        Me.sprList_수액.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_수액.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.Protect = True
        Me.sprList_수액.RowHeader.Columns.Default.Resizable = False
        Me.sprList_수액.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.RowHeader.DefaultStyle.Locked = False
        Me.sprList_수액.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_수액.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_수액.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_수액.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_수액.SheetCornerStyle.Locked = False
        Me.sprList_수액.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_수액.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_수액.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_수액.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_투약
        '
        Me.sprList_투약.Reset()
        Me.sprList_투약.SheetName = "투약"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_투약.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_투약.ColumnCount = 30
        Me.sprList_투약.ColumnHeader.RowCount = 2
        Me.sprList_투약.RowCount = 1
        Me.sprList_투약.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_투약.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_투약.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_투약.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_투약.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_투약.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 4).Value = "성/나이"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 4
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 5).Value = "투약"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 9).Value = "처리"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 4
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 14).Tag = "총투"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 14).Value = "총" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "투"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 15).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 15).Value = "jyAuto"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 16).Value = "사"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 17).Value = "차트번호"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 18).Value = "유"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 19).Value = "진"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 20).Value = "성"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 21).Value = "나이"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 22).Value = "병실"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 23).Value = "수액코드"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 24).Value = "수액명칭"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 25).Value = "구분"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 26).Value = "Row"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 27).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 27).Value = "수진자명"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 28).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 28).Value = "SelfMed"
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 29).RowSpan = 2
        Me.sprList_투약.ColumnHeader.Cells.Get(0, 29).Value = "투약시간"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 5).Value = "코드"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 7).Value = "일투"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 8).Value = "D"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 10).Value = "코드"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 11).Value = "명칭"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 12).Value = "시간"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 13).Value = "D"
        Me.sprList_투약.ColumnHeader.Cells.Get(1, 29).Value = "투약시간"
        Me.sprList_투약.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_투약.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_투약.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.Columns.Get(0).Tag = "C"
        Me.sprList_투약.Columns.Get(0).Width = 20.0!
        Me.sprList_투약.Columns.Get(1).CellType = TextCellType28
        Me.sprList_투약.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(1).Locked = True
        Me.sprList_투약.Columns.Get(1).Tag = "병실"
        Me.sprList_투약.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(2).CellType = TextCellType29
        Me.sprList_투약.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(2).Locked = True
        Me.sprList_투약.Columns.Get(2).Tag = "차트번호"
        Me.sprList_투약.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(2).Width = 68.0!
        Me.sprList_투약.Columns.Get(3).CellType = TextCellType30
        Me.sprList_투약.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(3).Locked = True
        Me.sprList_투약.Columns.Get(3).Tag = "수진자"
        Me.sprList_투약.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(4).Border = ComplexBorder11
        Me.sprList_투약.Columns.Get(4).CellType = TextCellType31
        Me.sprList_투약.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(4).Locked = True
        Me.sprList_투약.Columns.Get(4).Tag = "성나이"
        Me.sprList_투약.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(5).CellType = TextCellType32
        Me.sprList_투약.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(5).Label = "코드"
        Me.sprList_투약.Columns.Get(5).Locked = True
        Me.sprList_투약.Columns.Get(5).Tag = "투약코드"
        Me.sprList_투약.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(6).CellType = TextCellType33
        Me.sprList_투약.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(6).Label = "명칭"
        Me.sprList_투약.Columns.Get(6).Locked = True
        Me.sprList_투약.Columns.Get(6).Tag = "투약명칭"
        Me.sprList_투약.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(6).Width = 179.0!
        Me.sprList_투약.Columns.Get(7).CellType = TextCellType34
        Me.sprList_투약.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(7).Label = "일투"
        Me.sprList_투약.Columns.Get(7).Locked = True
        Me.sprList_투약.Columns.Get(7).Tag = "투약일투"
        Me.sprList_투약.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(8).CellType = TextCellType35
        Me.sprList_투약.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(8).Label = "D"
        Me.sprList_투약.Columns.Get(8).Locked = True
        Me.sprList_투약.Columns.Get(8).Tag = "투약D"
        Me.sprList_투약.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(8).Width = 22.0!
        Me.sprList_투약.Columns.Get(9).CellType = TextCellType36
        Me.sprList_투약.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(9).Locked = True
        Me.sprList_투약.Columns.Get(9).Tag = "처리"
        Me.sprList_투약.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(9).Width = 20.0!
        Me.sprList_투약.Columns.Get(10).CellType = TextCellType37
        Me.sprList_투약.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(10).Label = "코드"
        Me.sprList_투약.Columns.Get(10).Locked = True
        Me.sprList_투약.Columns.Get(10).Tag = "용법코드"
        Me.sprList_투약.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(11).CellType = TextCellType38
        Me.sprList_투약.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(11).Label = "명칭"
        Me.sprList_투약.Columns.Get(11).Locked = True
        Me.sprList_투약.Columns.Get(11).Tag = "용법명칭"
        Me.sprList_투약.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(11).Width = 161.0!
        Me.sprList_투약.Columns.Get(12).CellType = TextCellType39
        Me.sprList_투약.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(12).Label = "시간"
        Me.sprList_투약.Columns.Get(12).Locked = True
        Me.sprList_투약.Columns.Get(12).Tag = "용법시간"
        Me.sprList_투약.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(13).CellType = TextCellType40
        Me.sprList_투약.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(13).Label = "D"
        Me.sprList_투약.Columns.Get(13).Locked = True
        Me.sprList_투약.Columns.Get(13).Tag = "용법D"
        Me.sprList_투약.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(13).Width = 22.0!
        Me.sprList_투약.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(14).Locked = True
        Me.sprList_투약.Columns.Get(14).Tag = "총투"
        Me.sprList_투약.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(14).Width = 30.0!
        Me.sprList_투약.Columns.Get(15).CellType = TextCellType41
        Me.sprList_투약.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(15).Locked = True
        Me.sprList_투약.Columns.Get(15).Tag = "jyAuto"
        Me.sprList_투약.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(16).CellType = TextCellType42
        Me.sprList_투약.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(16).Locked = True
        Me.sprList_투약.Columns.Get(16).Tag = "사."
        Me.sprList_투약.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(17).CellType = TextCellType43
        Me.sprList_투약.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(17).Locked = True
        Me.sprList_투약.Columns.Get(17).Tag = "차트번호."
        Me.sprList_투약.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(18).CellType = TextCellType44
        Me.sprList_투약.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(18).Locked = True
        Me.sprList_투약.Columns.Get(18).Tag = "유."
        Me.sprList_투약.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(19).CellType = TextCellType45
        Me.sprList_투약.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(19).Locked = True
        Me.sprList_투약.Columns.Get(19).Tag = "진."
        Me.sprList_투약.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(20).CellType = TextCellType46
        Me.sprList_투약.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_투약.Columns.Get(20).Locked = True
        Me.sprList_투약.Columns.Get(20).Tag = "성."
        Me.sprList_투약.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(21).CellType = TextCellType47
        Me.sprList_투약.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_투약.Columns.Get(21).Locked = True
        Me.sprList_투약.Columns.Get(21).Tag = "나이."
        Me.sprList_투약.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(22).CellType = TextCellType48
        Me.sprList_투약.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(22).Locked = True
        Me.sprList_투약.Columns.Get(22).Tag = "병실."
        Me.sprList_투약.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(23).CellType = TextCellType49
        Me.sprList_투약.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(23).Locked = True
        Me.sprList_투약.Columns.Get(23).Tag = "수액코드."
        Me.sprList_투약.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(24).CellType = TextCellType50
        Me.sprList_투약.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(24).Locked = True
        Me.sprList_투약.Columns.Get(24).Tag = "수액명칭."
        Me.sprList_투약.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(25).CellType = TextCellType51
        Me.sprList_투약.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(25).Locked = True
        Me.sprList_투약.Columns.Get(25).Tag = "구분."
        Me.sprList_투약.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(26).CellType = TextCellType52
        Me.sprList_투약.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(26).Locked = True
        Me.sprList_투약.Columns.Get(26).Tag = "Row."
        Me.sprList_투약.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(27).CellType = TextCellType53
        Me.sprList_투약.Columns.Get(27).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_투약.Columns.Get(27).Locked = True
        Me.sprList_투약.Columns.Get(27).Tag = "수진자명."
        Me.sprList_투약.Columns.Get(27).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_투약.Columns.Get(28).Locked = True
        Me.sprList_투약.Columns.Get(28).Tag = "SelfMed"
        Me.sprList_투약.Columns.Get(29).Label = "투약시간"
        Me.sprList_투약.Columns.Get(29).Tag = "투약시간"
        Me.sprList_투약.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.DefaultStyle.Locked = False
        Me.sprList_투약.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_투약.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.FilterBar.DefaultStyle.Locked = False
        Me.sprList_투약.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_투약.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.FilterBarHeaderStyle.Locked = False
        Me.sprList_투약.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_투약.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.Protect = True
        Me.sprList_투약.RowHeader.Columns.Default.Resizable = False
        Me.sprList_투약.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.RowHeader.DefaultStyle.Locked = False
        Me.sprList_투약.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_투약.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_투약.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_투약.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_투약.SheetCornerStyle.Locked = False
        Me.sprList_투약.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_투약.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_투약.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_투약.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_주사
        '
        Me.sprList_주사.Reset()
        Me.sprList_주사.SheetName = "주사"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_주사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_주사.ColumnCount = 27
        Me.sprList_주사.ColumnHeader.RowCount = 2
        Me.sprList_주사.RowCount = 1
        Me.sprList_주사.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_주사.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_주사.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_주사.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_주사.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_주사.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 0).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 1).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 2).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 3).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 4).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 4).Value = "성/나이"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 5).ColumnSpan = 4
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 5).Value = "주사"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 9).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 9).Value = "처리"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 10).ColumnSpan = 3
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 10).Value = "주사"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 13).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 13).Value = "jyAuto"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 14).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 14).Value = "사"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 15).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 15).Value = "차트번호"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 16).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 16).Value = "유"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 17).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 17).Value = "진"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 18).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 18).Value = "성"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 19).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 19).Value = "나이"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 20).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 20).Value = "병실"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 21).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 21).Value = "수액코드"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 22).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 22).Value = "수액명칭"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 23).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 23).Value = "구분"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 24).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 24).Value = "Row"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 25).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 25).Value = "수진자명"
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 26).RowSpan = 2
        Me.sprList_주사.ColumnHeader.Cells.Get(0, 26).Value = "주사" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "시간"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 5).Value = "코드"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 6).Value = "명칭"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 7).Value = "일투"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 8).Value = "D"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 10).Value = "명칭"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 11).Value = "코드"
        Me.sprList_주사.ColumnHeader.Cells.Get(1, 12).Value = "D"
        Me.sprList_주사.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_주사.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_주사.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.Columns.Get(0).Tag = "C"
        Me.sprList_주사.Columns.Get(0).Width = 20.0!
        Me.sprList_주사.Columns.Get(1).CellType = TextCellType54
        Me.sprList_주사.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(1).Locked = True
        Me.sprList_주사.Columns.Get(1).Tag = "병실"
        Me.sprList_주사.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(2).CellType = TextCellType55
        Me.sprList_주사.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(2).Locked = True
        Me.sprList_주사.Columns.Get(2).Tag = "차트번호"
        Me.sprList_주사.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(2).Width = 68.0!
        Me.sprList_주사.Columns.Get(3).CellType = TextCellType56
        Me.sprList_주사.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(3).Locked = True
        Me.sprList_주사.Columns.Get(3).Tag = "수진자"
        Me.sprList_주사.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(4).Border = ComplexBorder11
        Me.sprList_주사.Columns.Get(4).CellType = TextCellType57
        Me.sprList_주사.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(4).Locked = True
        Me.sprList_주사.Columns.Get(4).Tag = "성나이"
        Me.sprList_주사.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(5).CellType = TextCellType58
        Me.sprList_주사.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(5).Label = "코드"
        Me.sprList_주사.Columns.Get(5).Locked = True
        Me.sprList_주사.Columns.Get(5).Tag = "주사코드"
        Me.sprList_주사.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(6).CellType = TextCellType59
        Me.sprList_주사.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(6).Label = "명칭"
        Me.sprList_주사.Columns.Get(6).Locked = True
        Me.sprList_주사.Columns.Get(6).Tag = "주사명칭"
        Me.sprList_주사.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(6).Width = 175.0!
        Me.sprList_주사.Columns.Get(7).CellType = TextCellType60
        Me.sprList_주사.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_주사.Columns.Get(7).Label = "일투"
        Me.sprList_주사.Columns.Get(7).Locked = True
        Me.sprList_주사.Columns.Get(7).Tag = "주사일투"
        Me.sprList_주사.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(8).CellType = TextCellType61
        Me.sprList_주사.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_주사.Columns.Get(8).Label = "D"
        Me.sprList_주사.Columns.Get(8).Locked = True
        Me.sprList_주사.Columns.Get(8).Tag = "주사D"
        Me.sprList_주사.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(8).Width = 22.0!
        Me.sprList_주사.Columns.Get(9).CellType = TextCellType62
        Me.sprList_주사.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(9).Locked = True
        Me.sprList_주사.Columns.Get(9).Tag = "처리"
        Me.sprList_주사.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(9).Width = 20.0!
        Me.sprList_주사.Columns.Get(10).CellType = TextCellType63
        Me.sprList_주사.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(10).Label = "명칭"
        Me.sprList_주사.Columns.Get(10).Locked = True
        Me.sprList_주사.Columns.Get(10).Tag = "주사명칭2"
        Me.sprList_주사.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(10).Width = 161.0!
        Me.sprList_주사.Columns.Get(11).CellType = TextCellType64
        Me.sprList_주사.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(11).Label = "코드"
        Me.sprList_주사.Columns.Get(11).Locked = True
        Me.sprList_주사.Columns.Get(11).Tag = "주사코드2"
        Me.sprList_주사.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(12).CellType = TextCellType65
        Me.sprList_주사.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_주사.Columns.Get(12).Label = "D"
        Me.sprList_주사.Columns.Get(12).Locked = True
        Me.sprList_주사.Columns.Get(12).Tag = "주사D2"
        Me.sprList_주사.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(12).Width = 22.0!
        Me.sprList_주사.Columns.Get(13).CellType = TextCellType66
        Me.sprList_주사.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_주사.Columns.Get(13).Locked = True
        Me.sprList_주사.Columns.Get(13).Tag = "jyAuto"
        Me.sprList_주사.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(14).CellType = TextCellType67
        Me.sprList_주사.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(14).Locked = True
        Me.sprList_주사.Columns.Get(14).Tag = "사."
        Me.sprList_주사.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(15).CellType = TextCellType68
        Me.sprList_주사.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(15).Locked = True
        Me.sprList_주사.Columns.Get(15).Tag = "차트번호."
        Me.sprList_주사.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(16).CellType = TextCellType69
        Me.sprList_주사.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(16).Locked = True
        Me.sprList_주사.Columns.Get(16).Tag = "유."
        Me.sprList_주사.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(17).CellType = TextCellType70
        Me.sprList_주사.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(17).Locked = True
        Me.sprList_주사.Columns.Get(17).Tag = "진."
        Me.sprList_주사.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(18).CellType = TextCellType71
        Me.sprList_주사.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(18).Locked = True
        Me.sprList_주사.Columns.Get(18).Tag = "성."
        Me.sprList_주사.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(19).CellType = TextCellType72
        Me.sprList_주사.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_주사.Columns.Get(19).Locked = True
        Me.sprList_주사.Columns.Get(19).Tag = "나이."
        Me.sprList_주사.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(20).CellType = TextCellType73
        Me.sprList_주사.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(20).Locked = True
        Me.sprList_주사.Columns.Get(20).Tag = "병실."
        Me.sprList_주사.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(21).CellType = TextCellType74
        Me.sprList_주사.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(21).Locked = True
        Me.sprList_주사.Columns.Get(21).Tag = "수액코드."
        Me.sprList_주사.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(22).CellType = TextCellType75
        Me.sprList_주사.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(22).Locked = True
        Me.sprList_주사.Columns.Get(22).Tag = "수액명칭."
        Me.sprList_주사.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(23).CellType = TextCellType76
        Me.sprList_주사.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(23).Locked = True
        Me.sprList_주사.Columns.Get(23).Tag = "구분."
        Me.sprList_주사.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(24).CellType = TextCellType77
        Me.sprList_주사.Columns.Get(24).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(24).Locked = True
        Me.sprList_주사.Columns.Get(24).Tag = "Row."
        Me.sprList_주사.Columns.Get(24).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(25).CellType = TextCellType78
        Me.sprList_주사.Columns.Get(25).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_주사.Columns.Get(25).Locked = True
        Me.sprList_주사.Columns.Get(25).Tag = "수진자명."
        Me.sprList_주사.Columns.Get(25).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.Columns.Get(26).CellType = TextCellType79
        Me.sprList_주사.Columns.Get(26).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_주사.Columns.Get(26).Locked = True
        Me.sprList_주사.Columns.Get(26).Tag = "주사시간"
        Me.sprList_주사.Columns.Get(26).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_주사.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.DefaultStyle.Locked = False
        Me.sprList_주사.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_주사.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.FilterBar.DefaultStyle.Locked = False
        Me.sprList_주사.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_주사.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.FilterBarHeaderStyle.Locked = False
        Me.sprList_주사.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_주사.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.Protect = True
        Me.sprList_주사.RowHeader.Columns.Default.Resizable = False
        Me.sprList_주사.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.RowHeader.DefaultStyle.Locked = False
        Me.sprList_주사.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_주사.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_주사.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_주사.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_주사.SheetCornerStyle.Locked = False
        Me.sprList_주사.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_주사.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_주사.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_주사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet1
        '
        Me.sprList_Sheet1.Reset()
        Me.sprList_Sheet1.SheetName = "첩약"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet1.ColumnCount = 11
        Me.sprList_Sheet1.RowCount = 1
        Me.sprList_Sheet1.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "병실"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "차트번호"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수진자"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성/나이"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "코드"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "명칭"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "일투"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "D"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "처리"
        Me.sprList_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "용법"
        Me.sprList_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ColumnHeader.Rows.Get(0).Height = 31.0!
        Me.sprList_Sheet1.Columns.Get(0).Label = " "
        Me.sprList_Sheet1.Columns.Get(0).Locked = False
        Me.sprList_Sheet1.Columns.Get(0).Tag = "C"
        Me.sprList_Sheet1.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(1).CellType = TextCellType80
        Me.sprList_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprList_Sheet1.Columns.Get(1).Locked = True
        Me.sprList_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprList_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).CellType = TextCellType81
        Me.sprList_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).Locked = True
        Me.sprList_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprList_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(2).Width = 68.0!
        Me.sprList_Sheet1.Columns.Get(3).CellType = TextCellType82
        Me.sprList_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(3).Label = "수진자"
        Me.sprList_Sheet1.Columns.Get(3).Locked = True
        Me.sprList_Sheet1.Columns.Get(3).Tag = "수진자"
        Me.sprList_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(4).Border = ComplexBorder11
        Me.sprList_Sheet1.Columns.Get(4).CellType = TextCellType83
        Me.sprList_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(4).Label = "성/나이"
        Me.sprList_Sheet1.Columns.Get(4).Locked = True
        Me.sprList_Sheet1.Columns.Get(4).Tag = "성/나이"
        Me.sprList_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(5).CellType = TextCellType84
        Me.sprList_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(5).Label = "코드"
        Me.sprList_Sheet1.Columns.Get(5).Locked = True
        Me.sprList_Sheet1.Columns.Get(5).Tag = "코드"
        Me.sprList_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).CellType = TextCellType85
        Me.sprList_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(6).Label = "명칭"
        Me.sprList_Sheet1.Columns.Get(6).Locked = True
        Me.sprList_Sheet1.Columns.Get(6).Tag = "명칭"
        Me.sprList_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(6).Width = 190.0!
        Me.sprList_Sheet1.Columns.Get(7).CellType = TextCellType86
        Me.sprList_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(7).Label = "일투"
        Me.sprList_Sheet1.Columns.Get(7).Locked = True
        Me.sprList_Sheet1.Columns.Get(7).Tag = "일투"
        Me.sprList_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).CellType = TextCellType87
        Me.sprList_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet1.Columns.Get(8).Label = "D"
        Me.sprList_Sheet1.Columns.Get(8).Locked = True
        Me.sprList_Sheet1.Columns.Get(8).Tag = "D"
        Me.sprList_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(8).Width = 22.0!
        Me.sprList_Sheet1.Columns.Get(9).CellType = TextCellType88
        Me.sprList_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(9).Label = "처리"
        Me.sprList_Sheet1.Columns.Get(9).Locked = True
        Me.sprList_Sheet1.Columns.Get(9).Tag = "처리"
        Me.sprList_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.Columns.Get(9).Width = 20.0!
        Me.sprList_Sheet1.Columns.Get(10).CellType = TextCellType89
        Me.sprList_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet1.Columns.Get(10).Label = "용법"
        Me.sprList_Sheet1.Columns.Get(10).Locked = True
        Me.sprList_Sheet1.Columns.Get(10).Tag = "용법"
        Me.sprList_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.DefaultStyle.Locked = False
        Me.sprList_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.Protect = True
        Me.sprList_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.Locked = False
        Me.sprList_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprList_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'sprList_Sheet2
        '
        Me.sprList_Sheet2.Reset()
        Me.sprList_Sheet2.SheetName = "표지"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprList_Sheet2.ColumnCount = 14
        Me.sprList_Sheet2.RowCount = 1
        Me.sprList_Sheet2.ActiveColumnIndex = 1
        Me.sprList_Sheet2.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.[Default]
        Me.sprList_Sheet2.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprList_Sheet2.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprList_Sheet2.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = " "
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "시작일자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "종료일자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "병실"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "차트번호"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "수진자"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "성/나이"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "코드"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "명칭"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "일투"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "D"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "총"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 12).Value = "용법"
        Me.sprList_Sheet2.ColumnHeader.Cells.Get(0, 13).Value = "차트"
        Me.sprList_Sheet2.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprList_Sheet2.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ColumnHeader.Rows.Get(0).Height = 31.0!
        Me.sprList_Sheet2.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Label = " "
        Me.sprList_Sheet2.Columns.Get(0).Locked = False
        Me.sprList_Sheet2.Columns.Get(0).Tag = "C"
        Me.sprList_Sheet2.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(0).Width = 20.0!
        Me.sprList_Sheet2.Columns.Get(1).CellType = TextCellType90
        Me.sprList_Sheet2.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Label = "시작일자"
        Me.sprList_Sheet2.Columns.Get(1).Tag = "시작일자"
        Me.sprList_Sheet2.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(1).Width = 75.0!
        Me.sprList_Sheet2.Columns.Get(2).CellType = TextCellType91
        Me.sprList_Sheet2.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Label = "종료일자"
        Me.sprList_Sheet2.Columns.Get(2).Tag = "종료일자"
        Me.sprList_Sheet2.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(2).Width = 75.0!
        Me.sprList_Sheet2.Columns.Get(3).CellType = TextCellType92
        Me.sprList_Sheet2.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(3).Label = "병실"
        Me.sprList_Sheet2.Columns.Get(3).Tag = "병실"
        Me.sprList_Sheet2.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).CellType = TextCellType93
        Me.sprList_Sheet2.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Label = "차트번호"
        Me.sprList_Sheet2.Columns.Get(4).Locked = True
        Me.sprList_Sheet2.Columns.Get(4).Tag = "차트번호"
        Me.sprList_Sheet2.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(4).Width = 68.0!
        Me.sprList_Sheet2.Columns.Get(5).CellType = TextCellType94
        Me.sprList_Sheet2.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(5).Label = "수진자"
        Me.sprList_Sheet2.Columns.Get(5).Locked = True
        Me.sprList_Sheet2.Columns.Get(5).Tag = "수진자"
        Me.sprList_Sheet2.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(6).Border = ComplexBorder11
        Me.sprList_Sheet2.Columns.Get(6).CellType = TextCellType95
        Me.sprList_Sheet2.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(6).Label = "성/나이"
        Me.sprList_Sheet2.Columns.Get(6).Locked = True
        Me.sprList_Sheet2.Columns.Get(6).Tag = "성/나이"
        Me.sprList_Sheet2.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(7).CellType = TextCellType96
        Me.sprList_Sheet2.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(7).Label = "코드"
        Me.sprList_Sheet2.Columns.Get(7).Locked = True
        Me.sprList_Sheet2.Columns.Get(7).Tag = "코드"
        Me.sprList_Sheet2.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).CellType = TextCellType97
        Me.sprList_Sheet2.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(8).Label = "명칭"
        Me.sprList_Sheet2.Columns.Get(8).Locked = True
        Me.sprList_Sheet2.Columns.Get(8).Tag = "명칭"
        Me.sprList_Sheet2.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(8).Width = 293.0!
        Me.sprList_Sheet2.Columns.Get(9).CellType = TextCellType98
        Me.sprList_Sheet2.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(9).Label = "일투"
        Me.sprList_Sheet2.Columns.Get(9).Locked = True
        Me.sprList_Sheet2.Columns.Get(9).Tag = "일투"
        Me.sprList_Sheet2.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).CellType = TextCellType99
        Me.sprList_Sheet2.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(10).Label = "D"
        Me.sprList_Sheet2.Columns.Get(10).Locked = True
        Me.sprList_Sheet2.Columns.Get(10).Tag = "D"
        Me.sprList_Sheet2.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(10).Width = 22.0!
        Me.sprList_Sheet2.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprList_Sheet2.Columns.Get(11).Label = "총"
        Me.sprList_Sheet2.Columns.Get(11).Locked = True
        Me.sprList_Sheet2.Columns.Get(11).Tag = "총"
        Me.sprList_Sheet2.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(11).Width = 19.0!
        Me.sprList_Sheet2.Columns.Get(12).CellType = TextCellType100
        Me.sprList_Sheet2.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(12).Label = "용법"
        Me.sprList_Sheet2.Columns.Get(12).Tag = "용법"
        Me.sprList_Sheet2.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(13).CellType = TextCellType101
        Me.sprList_Sheet2.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprList_Sheet2.Columns.Get(13).Label = "차트"
        Me.sprList_Sheet2.Columns.Get(13).Tag = "차트"
        Me.sprList_Sheet2.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.Columns.Get(13).Visible = False
        Me.sprList_Sheet2.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.DefaultStyle.Locked = False
        Me.sprList_Sheet2.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Locked = False
        Me.sprList_Sheet2.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprList_Sheet2.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.FilterBarHeaderStyle.Locked = False
        Me.sprList_Sheet2.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprList_Sheet2.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.Protect = True
        Me.sprList_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.sprList_Sheet2.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Locked = False
        Me.sprList_Sheet2.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprList_Sheet2.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprList_Sheet2.SheetCornerStyle.Locked = False
        Me.sprList_Sheet2.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprList_Sheet2.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprList_Sheet2.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprList_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 25)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "구분"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'spnlGubun
        '
        Me.spnlGubun.Controls.Add(Me.Label7)
        Me.spnlGubun.Controls.Add(Me.cmbMok)
        Me.spnlGubun.Location = New System.Drawing.Point(596, 3)
        Me.spnlGubun.Name = "spnlGubun"
        Me.spnlGubun.Size = New System.Drawing.Size(148, 30)
        Me.spnlGubun.TabIndex = 18
        Me.spnlGubun.Visible = False
        '
        'cmbMok
        '
        Me.cmbMok.Location = New System.Drawing.Point(50, 3)
        Me.cmbMok.Name = "cmbMok"
        Me.cmbMok.Properties.Appearance.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.cmbMok.Properties.Appearance.Options.UseFont = True
        Me.cmbMok.Properties.AppearanceDropDown.Font = New System.Drawing.Font("맑은 고딕", 10.0!)
        Me.cmbMok.Properties.AppearanceDropDown.Options.UseFont = True
        Me.cmbMok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbMok.Properties.LookAndFeel.SkinName = "Office 2010 Blue"
        Me.cmbMok.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.cmbMok.Size = New System.Drawing.Size(88, 24)
        Me.cmbMok.TabIndex = 18
        '
        'frmMixPrint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(998, 694)
        Me.Controls.Add(Me.sprList)
        Me.Controls.Add(Me.stabList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMixPrint"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "바코드출력"
        Me.pnlTop.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.StackPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StackPanel1.ResumeLayout(False)
        CType(Me.dtiEymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtiSymd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sePrintMaesu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_수액, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_투약, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_주사, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprList_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnlGubun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.spnlGubun.ResumeLayout(False)
        CType(Me.cmbMok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
