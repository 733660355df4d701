Partial Class frmKardex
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

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim CheckBoxCellType1 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim CheckBoxCellType2 As FarPoint.Win.Spread.CellType.CheckBoxCellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType()
        Dim TextCellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtiYmd = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbShift = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.com_bydong = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.com_bydong2 = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtInNurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtOutNurse = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnNurseRecords = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNstprHM = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSetting = New DevComponents.DotNetBar.ButtonX()
        Me.btnReSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnDelete = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.btnExit = New DevComponents.DotNetBar.ButtonX()
        Me.pnlData1 = New System.Windows.Forms.Panel()
        Me.sprIb = New FarPoint.Win.Spread.FpSpread()
        Me.sprIb_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter5 = New System.Windows.Forms.Splitter()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.sprInfo = New FarPoint.Win.Spread.FpSpread()
        Me.sprInfo_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.sprSK = New FarPoint.Win.Spread.FpSpread()
        Me.sprSK_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter10 = New System.Windows.Forms.Splitter()
        Me.pnlHistory = New System.Windows.Forms.Panel()
        Me.txtHistory = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.fontCtrH = New cspControls.userFontController()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter3 = New System.Windows.Forms.Splitter()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtBigo = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.fontCtrB = New cspControls.userFontController()
        Me.Splitter7 = New System.Windows.Forms.Splitter()
        Me.pnlBigo = New System.Windows.Forms.Panel()
        Me.sprKardex = New FarPoint.Win.Spread.FpSpread()
        Me.sprKardex_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX15 = New DevComponents.DotNetBar.LabelX()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtBigo2 = New DevComponents.DotNetBar.Controls.RichTextBoxEx()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.fontCtrB2 = New cspControls.userFontController()
        Me.Splitter9 = New System.Windows.Forms.Splitter()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.sprKardex2 = New FarPoint.Win.Spread.FpSpread()
        Me.SheetView1 = New FarPoint.Win.Spread.SheetView()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.Splitter6 = New System.Windows.Forms.Splitter()
        Me.pnlData2 = New System.Windows.Forms.Panel()
        Me.sprData2 = New FarPoint.Win.Spread.FpSpread()
        Me.sprData2_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet4 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet5 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet6 = New FarPoint.Win.Spread.SheetView()
        Me.sprData2_Sheet7 = New FarPoint.Win.Spread.SheetView()
        Me.StackPanel1 = New DevExpress.Utils.Layout.StackPanel()
        Me.dteSymd = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.btnSearch2 = New DevExpress.XtraEditors.DropDownButton()
        Me.chkPRNNotEnd = New DevExpress.XtraEditors.CheckEdit()
        Me.tabData2 = New DevComponents.DotNetBar.TabStrip()
        Me.tabi투약주사기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi검사기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiXray = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi처치기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabiPRN처방 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi처방지시오더 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.tabi판독결과 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        Me.sprRecord = New FarPoint.Win.Spread.FpSpread()
        Me.sprRecord_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.sprRecord_Sheet2 = New FarPoint.Win.Spread.SheetView()
        Me.sprRecord_Sheet3 = New FarPoint.Win.Spread.SheetView()
        Me.Splitter4 = New System.Windows.Forms.Splitter()
        Me.tab간호기록 = New DevComponents.DotNetBar.TabControl()
        Me.pnl간호기록 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi간호기록 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl바이탈사인 = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabi바이탈사인 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.TabControlPanel3 = New DevComponents.DotNetBar.TabControlPanel()
        Me.spr식이 = New FarPoint.Win.Spread.FpSpread()
        Me.spr식이_식이 = New FarPoint.Win.Spread.SheetView()
        Me.tabi식이 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnl식이임상관찰 = New DevComponents.DotNetBar.TabControlPanel()
        Me.spr식이임상관찰 = New FarPoint.Win.Spread.FpSpread()
        Me.SheetView2 = New FarPoint.Win.Spread.SheetView()
        Me.spr식이임상관찰_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.tabi식이임상관찰 = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.pnlIOSheet = New DevComponents.DotNetBar.TabControlPanel()
        Me.tabiIOSheet = New DevComponents.DotNetBar.TabItem(Me.components)
        Me.ctmsBigo = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.비고삭제ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy비고 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy과거력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi비고출력 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi비고엑셀저장 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctmsBigo2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.비고삭제2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy비고2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCopy과거력2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmi비고출력2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi비고엑셀저장2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.fpnlNurseRecord = New DevExpress.Utils.FlyoutPanelControl()
        Me.NurseRecordBundleFlyout = New DevExpress.Utils.FlyoutPanelControl()
        Me.Splitter8 = New System.Windows.Forms.Splitter()
        Me.pnlNRRight = New DevExpress.XtraEditors.PanelControl()
        Me.NurseRecordPanel = New DevExpress.XtraEditors.PanelControl()
        Me.NurseRecordTopPanel = New DevExpress.XtraEditors.PanelControl()
        Me.btnNRbundle = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNRsave = New DevExpress.XtraEditors.SimpleButton()
        Me.btnExitNR = New DevExpress.XtraEditors.SimpleButton()
        Me.btnNRdel = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.KardexSettingControl1 = New KardexSettingControl()
        Me.FlyOut_Setting = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.popSearchSetting = New DevExpress.XtraBars.PopupMenu()
        Me.seSearchDays = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.PanelEx1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlData1.SuspendLayout()
        CType(Me.sprIb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprIb_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.XtraTabControl1.SuspendLayout()
        Me.pnlData2.SuspendLayout()
        CType(Me.sprData2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab간호기록.SuspendLayout()
        Me.fpnlNurseRecord.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.Controls.Add(Me.TableLayoutPanel1)
        Me.PanelEx1.Controls.Add(Me.btnNurseRecords)
        Me.PanelEx1.Controls.Add(Me.btnNstprHM)
        Me.PanelEx1.Controls.Add(Me.btnSetting)
        Me.PanelEx1.Controls.Add(Me.btnReSave)
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnDelete)
        Me.PanelEx1.Controls.Add(Me.btnCancel)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Padding = New System.Windows.Forms.Padding(2)
        Me.PanelEx1.Size = New System.Drawing.Size(1400, 36)
        Me.PanelEx1.TabIndex = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 11
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dtiYmd, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbShift, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.com_bydong, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.com_bydong2, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 7, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtInNurse, 8, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 9, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtOutNurse, 10, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1 .. txtOutNurse
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "일자"
        Me.dtiYmd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtiYmd.Name = "dtiYmd"
        Me.dtiYmd.Size = New System.Drawing.Size(104, 21)
        Me.dtiYmd.TabIndex = 1
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "근무"
        Me.cmbShift.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbShift.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbShift.Name = "cmbShift"
        Me.cmbShift.Size = New System.Drawing.Size(89, 21)
        Me.cmbShift.TabIndex = 2
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "병동"
        Me.com_bydong.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.com_bydong.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_bydong.Name = "com_bydong"
        Me.com_bydong.Size = New System.Drawing.Size(89, 21)
        Me.com_bydong.TabIndex = 3
        Me.ComboItem1.Text = "전체"
        Me.ComboItem2.Text = "병동"
        Me.com_bydong2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.com_bydong2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.com_bydong2.Name = "com_bydong2"
        Me.com_bydong2.Size = New System.Drawing.Size(89, 21)
        Me.com_bydong2.TabIndex = 4
        Me.ComboItem3.Text = "전체"
        Me.ComboItem4.Text = "병실"
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "작성"
        Me.txtInNurse.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtInNurse.Name = "txtInNurse"
        Me.txtInNurse.ReadOnly = True
        Me.txtInNurse.Size = New System.Drawing.Size(74, 21)
        Me.txtInNurse.TabIndex = 5
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "사용자"
        Me.txtOutNurse.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtOutNurse.Name = "txtOutNurse"
        Me.txtOutNurse.ReadOnly = True
        Me.txtOutNurse.Size = New System.Drawing.Size(74, 21)
        Me.txtOutNurse.TabIndex = 6
        '
        'buttons (docked right, last added is the rightmost)
        '
        Me.btnNurseRecords.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNurseRecords.Name = "btnNurseRecords"
        Me.btnNurseRecords.Size = New System.Drawing.Size(80, 32)
        Me.btnNurseRecords.TabIndex = 10
        Me.btnNurseRecords.Text = "간호기록"
        Me.btnNstprHM.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNstprHM.Name = "btnNstprHM"
        Me.btnNstprHM.Size = New System.Drawing.Size(80, 32)
        Me.btnNstprHM.TabIndex = 11
        Me.btnNstprHM.Text = "관찰항목"
        Me.btnSetting.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSetting.Name = "btnSetting"
        Me.btnSetting.Size = New System.Drawing.Size(70, 32)
        Me.btnSetting.TabIndex = 12
        Me.btnSetting.Text = "화면설정"
        Me.btnReSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnReSave.Name = "btnReSave"
        Me.btnReSave.Size = New System.Drawing.Size(70, 32)
        Me.btnReSave.TabIndex = 13
        Me.btnReSave.Text = "재저장"
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(70, 32)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "저장"
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(70, 32)
        Me.btnDelete.TabIndex = 15
        Me.btnDelete.Text = "삭제"
        Me.btnCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(70, 32)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "취소"
        Me.btnExit.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(70, 32)
        Me.btnExit.TabIndex = 17
        Me.btnExit.Text = "종료"
        '
        'pnlData1
        '
        Me.pnlData1.Controls.Add(Me.sprIb)
        Me.pnlData1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlData1.Name = "pnlData1"
        Me.pnlData1.Size = New System.Drawing.Size(320, 824)
        Me.pnlData1.TabIndex = 1
        Me.sprIb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprIb.Name = "sprIb"
        Me.sprIb.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprIb_Sheet1})
        Me.sprIb.TabIndex = 0
        Me.sprIb_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 824)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tab간호기록)
        Me.Panel1.Controls.Add(Me.Splitter4)
        Me.Panel1.Controls.Add(Me.sprRecord)
        Me.Panel1.Controls.Add(Me.Splitter2)
        Me.Panel1.Controls.Add(Me.pnlData2)
        Me.Panel1.Controls.Add(Me.Splitter6)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Splitter1)
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.TabIndex = 2
        '
        'Panel5: patient info
        '
        Me.Panel5.Controls.Add(Me.sprInfo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1077, 48)
        Me.sprInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprInfo.Name = "sprInfo"
        Me.sprInfo.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprInfo_Sheet1})
        Me.sprInfo.TabIndex = 0
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(1077, 3)
        '
        'Panel3: diagnoses, remark history box, kardex notes
        '
        Me.Panel3.Controls.Add(Me.pnlHistory)
        Me.Panel3.Controls.Add(Me.Splitter10)
        Me.Panel3.Controls.Add(Me.Panel6)
        Me.Panel3.Controls.Add(Me.Splitter3)
        Me.Panel3.Controls.Add(Me.Panel10)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1077, 300)
        Me.Panel6.Controls.Add(Me.sprSK)
        Me.Panel6.Controls.Add(Me.LabelX2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(300, 300)
        Me.sprSK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSK.Name = "sprSK"
        Me.sprSK.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSK_Sheet1})
        Me.sprSK.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.sprSK_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.LabelX2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(300, 22)
        Me.LabelX2.Text = "상병"
        Me.Splitter10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter10.Name = "Splitter10"
        Me.Splitter10.Size = New System.Drawing.Size(3, 300)
        Me.pnlHistory.Controls.Add(Me.txtHistory)
        Me.pnlHistory.Controls.Add(Me.fontCtrH)
        Me.pnlHistory.Controls.Add(Me.LabelX1)
        Me.pnlHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHistory.Name = "pnlHistory"
        Me.txtHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.TabIndex = 20
        Me.fontCtrH.Dock = System.Windows.Forms.DockStyle.Top
        Me.fontCtrH.Name = "fontCtrH"
        Me.fontCtrH.Size = New System.Drawing.Size(200, 0)
        Me.LabelX1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(200, 22)
        Me.LabelX1.Text = "과거력"
        Me.Splitter3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 300)
        Me.Panel10.Controls.Add(Me.XtraTabControl1)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(560, 300)
        '
        'XtraTabControl1: 비고 / 비고2
        '
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage1)
        Me.XtraTabControl1.Controls.Add(Me.XtraTabPage2)
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabPage1.Controls.Add(Me.pnlBigo)
        Me.XtraTabPage1.Controls.Add(Me.Splitter7)
        Me.XtraTabPage1.Controls.Add(Me.Panel4)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Text = "비고"
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(250, 270)
        Me.Panel2.Controls.Add(Me.txtBigo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Name = "Panel2"
        Me.txtBigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBigo.Name = "txtBigo"
        Me.txtBigo.TabIndex = 21
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel2.Controls.Add(Me.LabelX3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.fontCtrB, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(250, 24)
        Me.LabelX3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Text = "비고"
        Me.fontCtrB.Name = "fontCtrB"
        Me.fontCtrB.Size = New System.Drawing.Size(0, 20)
        Me.Splitter7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter7.Name = "Splitter7"
        Me.Splitter7.Size = New System.Drawing.Size(3, 270)
        Me.pnlBigo.Controls.Add(Me.sprKardex)
        Me.pnlBigo.Controls.Add(Me.LabelX15)
        Me.pnlBigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBigo.Name = "pnlBigo"
        Me.sprKardex.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprKardex.Name = "sprKardex"
        Me.sprKardex.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprKardex_Sheet1})
        Me.sprKardex_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.LabelX15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX15.Name = "LabelX15"
        Me.LabelX15.Size = New System.Drawing.Size(300, 22)
        Me.LabelX15.Text = "비고 과거력"
        Me.XtraTabPage2.Controls.Add(Me.Panel9)
        Me.XtraTabPage2.Controls.Add(Me.Splitter9)
        Me.XtraTabPage2.Controls.Add(Me.Panel7)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Text = "비고2"
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(250, 270)
        Me.Panel8.Controls.Add(Me.txtBigo2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Name = "Panel8"
        Me.txtBigo2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBigo2.Name = "txtBigo2"
        Me.txtBigo2.TabIndex = 22
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.TableLayoutPanel3.Controls.Add(Me.LabelX4, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.fontCtrB2, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(250, 24)
        Me.LabelX4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Text = "비고2"
        Me.fontCtrB2.Name = "fontCtrB2"
        Me.fontCtrB2.Size = New System.Drawing.Size(0, 20)
        Me.Splitter9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter9.Name = "Splitter9"
        Me.Splitter9.Size = New System.Drawing.Size(3, 270)
        Me.Panel9.Controls.Add(Me.sprKardex2)
        Me.Panel9.Controls.Add(Me.LabelX5)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Name = "Panel9"
        Me.sprKardex2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprKardex2.Name = "sprKardex2"
        Me.sprKardex2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView1})
        Me.SheetView1.OperationMode = FarPoint.Win.Spread.OperationMode.SingleSelect
        Me.LabelX5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(300, 22)
        Me.LabelX5.Text = "비고2 과거력"
        Me.Splitter6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter6.Name = "Splitter6"
        Me.Splitter6.Size = New System.Drawing.Size(1077, 3)
        '
        'pnlData2: orders and results for a period
        '
        Me.pnlData2.Controls.Add(Me.sprData2)
        Me.pnlData2.Controls.Add(Me.StackPanel1)
        Me.pnlData2.Controls.Add(Me.tabData2)
        Me.pnlData2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlData2.Name = "pnlData2"
        Me.pnlData2.Size = New System.Drawing.Size(600, 420)
        Me.sprData2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprData2.Name = "sprData2"
        Me.sprData2.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprData2_Sheet1, Me.sprData2_Sheet2, Me.sprData2_Sheet3, Me.sprData2_Sheet4, Me.sprData2_Sheet5, Me.sprData2_Sheet6, Me.sprData2_Sheet7})
        Me.sprData2.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        Me.sprData2.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Me.StackPanel1.Controls.Add(Me.dteSymd)
        Me.StackPanel1.Controls.Add(Me.LabelControl1)
        Me.StackPanel1.Controls.Add(Me.EndDateEdit)
        Me.StackPanel1.Controls.Add(Me.btnSearch2)
        Me.StackPanel1.Controls.Add(Me.chkPRNNotEnd)
        Me.StackPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.StackPanel1.Name = "StackPanel1"
        Me.StackPanel1.Size = New System.Drawing.Size(600, 30)
        Me.dteSymd.Name = "dteSymd"
        Me.dteSymd.Size = New System.Drawing.Size(100, 21)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Text = "~"
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Size = New System.Drawing.Size(100, 21)
        Me.btnSearch2.Name = "btnSearch2"
        Me.btnSearch2.Size = New System.Drawing.Size(80, 24)
        Me.btnSearch2.Text = "조회"
        Me.chkPRNNotEnd.AutoSize = True
        Me.chkPRNNotEnd.Name = "chkPRNNotEnd"
        Me.chkPRNNotEnd.Text = "미종료 PRN 포함"
        Me.chkPRNNotEnd.Visible = False
        Me.tabData2.Dock = System.Windows.Forms.DockStyle.Top
        Me.tabData2.Name = "tabData2"
        Me.tabData2.Size = New System.Drawing.Size(600, 26)
        Me.tabData2.Tabs.Add(Me.tabi투약주사기록)
        Me.tabData2.Tabs.Add(Me.tabi검사기록)
        Me.tabData2.Tabs.Add(Me.tabiXray)
        Me.tabData2.Tabs.Add(Me.tabi처치기록)
        Me.tabData2.Tabs.Add(Me.tabiPRN처방)
        Me.tabData2.Tabs.Add(Me.tabi처방지시오더)
        Me.tabData2.Tabs.Add(Me.tabi판독결과)
        Me.tabi투약주사기록.Name = "tabi투약주사기록"
        Me.tabi투약주사기록.Text = "투약·주사"
        Me.tabi검사기록.Name = "tabi검사기록"
        Me.tabi검사기록.Text = "검사"
        Me.tabiXray.Name = "tabiXray"
        Me.tabiXray.Text = "X-ray"
        Me.tabi처치기록.Name = "tabi처치기록"
        Me.tabi처치기록.Text = "처치"
        Me.tabiPRN처방.Name = "tabiPRN처방"
        Me.tabiPRN처방.Text = "PRN"
        Me.tabi처방지시오더.Name = "tabi처방지시오더"
        Me.tabi처방지시오더.Text = "처방지시"
        Me.tabi판독결과.Name = "tabi판독결과"
        Me.tabi판독결과.Text = "판독결과"
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 420)
        '
        'sprRecord: progress notes
        '
        Me.sprRecord.Dock = System.Windows.Forms.DockStyle.Top
        Me.sprRecord.Name = "sprRecord"
        Me.sprRecord.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprRecord_Sheet1, Me.sprRecord_Sheet2, Me.sprRecord_Sheet3})
        Me.sprRecord.Size = New System.Drawing.Size(474, 160)
        Me.sprRecord.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Always
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(474, 3)
        '
        'tab간호기록: nursing record, vital, diet, clinical observation, I/O
        '
        Me.tab간호기록.Controls.Add(Me.pnl간호기록)
        Me.tab간호기록.Controls.Add(Me.pnl바이탈사인)
        Me.tab간호기록.Controls.Add(Me.TabControlPanel3)
        Me.tab간호기록.Controls.Add(Me.pnl식이임상관찰)
        Me.tab간호기록.Controls.Add(Me.pnlIOSheet)
        Me.tab간호기록.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab간호기록.Name = "tab간호기록"
        Me.tab간호기록.Tabs.Add(Me.tabi간호기록)
        Me.tab간호기록.Tabs.Add(Me.tabi바이탈사인)
        Me.tab간호기록.Tabs.Add(Me.tabi식이)
        Me.tab간호기록.Tabs.Add(Me.tabi식이임상관찰)
        Me.tab간호기록.Tabs.Add(Me.tabiIOSheet)
        Me.pnl간호기록.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl간호기록.Name = "pnl간호기록"
        Me.pnl간호기록.TabItem = Me.tabi간호기록
        Me.tabi간호기록.AttachedControl = Me.pnl간호기록
        Me.tabi간호기록.Name = "tabi간호기록"
        Me.tabi간호기록.Text = "간호기록"
        Me.pnl바이탈사인.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl바이탈사인.Name = "pnl바이탈사인"
        Me.pnl바이탈사인.TabItem = Me.tabi바이탈사인
        Me.tabi바이탈사인.AttachedControl = Me.pnl바이탈사인
        Me.tabi바이탈사인.Name = "tabi바이탈사인"
        Me.tabi바이탈사인.Text = "바이탈사인"
        Me.TabControlPanel3.Controls.Add(Me.spr식이)
        Me.TabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlPanel3.Name = "TabControlPanel3"
        Me.TabControlPanel3.TabItem = Me.tabi식이
        Me.tabi식이.AttachedControl = Me.TabControlPanel3
        Me.tabi식이.Name = "tabi식이"
        Me.tabi식이.Text = "식이"
        Me.spr식이.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr식이.Name = "spr식이"
        Me.spr식이.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr식이_식이})
        Me.pnl식이임상관찰.Controls.Add(Me.spr식이임상관찰)
        Me.pnl식이임상관찰.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl식이임상관찰.Name = "pnl식이임상관찰"
        Me.pnl식이임상관찰.TabItem = Me.tabi식이임상관찰
        Me.tabi식이임상관찰.AttachedControl = Me.pnl식이임상관찰
        Me.tabi식이임상관찰.Name = "tabi식이임상관찰"
        Me.tabi식이임상관찰.Text = "식이(임상관찰)"
        Me.spr식이임상관찰.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spr식이임상관찰.Name = "spr식이임상관찰"
        Me.spr식이임상관찰.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SheetView2, Me.spr식이임상관찰_Sheet1})
        Me.spr식이임상관찰.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.Never
        Me.pnlIOSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIOSheet.Name = "pnlIOSheet"
        Me.pnlIOSheet.TabItem = Me.tabiIOSheet
        Me.tabiIOSheet.AttachedControl = Me.pnlIOSheet
        Me.tabiIOSheet.Name = "tabiIOSheet"
        Me.tabiIOSheet.Text = "I/O"
        '
        'ctmsBigo / ctmsBigo2: shown by a right-click on the remark history grids
        '
        Me.ctmsBigo.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.비고삭제ToolStripMenuItem, Me.tsmiCopy비고, Me.tsmiCopy과거력, Me.ToolStripSeparator1, Me.tsmi비고출력, Me.tsmi비고엑셀저장})
        Me.ctmsBigo.Name = "ctmsBigo"
        Me.비고삭제ToolStripMenuItem.Name = "비고삭제ToolStripMenuItem"
        Me.비고삭제ToolStripMenuItem.Text = "비고 삭제"
        Me.tsmiCopy비고.Name = "tsmiCopy비고"
        Me.tsmiCopy비고.Text = "비고로 복사"
        Me.tsmiCopy과거력.Name = "tsmiCopy과거력"
        Me.tsmiCopy과거력.Text = "과거력으로 복사"
        Me.tsmi비고출력.Name = "tsmi비고출력"
        Me.tsmi비고출력.Text = "비고 과거력 출력"
        Me.tsmi비고엑셀저장.Name = "tsmi비고엑셀저장"
        Me.tsmi비고엑셀저장.Text = "비고 과거력 엑셀저장"
        Me.ctmsBigo2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.비고삭제2ToolStripMenuItem, Me.tsmiCopy비고2, Me.tsmiCopy과거력2, Me.ToolStripSeparator2, Me.tsmi비고출력2, Me.tsmi비고엑셀저장2})
        Me.ctmsBigo2.Name = "ctmsBigo2"
        Me.비고삭제2ToolStripMenuItem.Name = "비고삭제2ToolStripMenuItem"
        Me.비고삭제2ToolStripMenuItem.Text = "비고2 삭제"
        Me.tsmiCopy비고2.Name = "tsmiCopy비고2"
        Me.tsmiCopy비고2.Text = "비고2로 복사"
        Me.tsmiCopy과거력2.Name = "tsmiCopy과거력2"
        Me.tsmiCopy과거력2.Text = "과거력으로 복사"
        Me.tsmi비고출력2.Name = "tsmi비고출력2"
        Me.tsmi비고출력2.Text = "비고2 과거력 출력"
        Me.tsmi비고엑셀저장2.Name = "tsmi비고엑셀저장2"
        Me.tsmi비고엑셀저장2.Text = "비고2 과거력 엑셀저장"
        '
        'fpnlNurseRecord: nursing record flyout (phrases left, record right)
        '
        Me.fpnlNurseRecord.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fpnlNurseRecord.Controls.Add(Me.NurseRecordBundleFlyout)
        Me.fpnlNurseRecord.Controls.Add(Me.Splitter8)
        Me.fpnlNurseRecord.Controls.Add(Me.pnlNRRight)
        Me.fpnlNurseRecord.Controls.Add(Me.NurseRecordTopPanel)
        Me.fpnlNurseRecord.Location = New System.Drawing.Point(120, 40)
        Me.fpnlNurseRecord.Name = "fpnlNurseRecord"
        Me.fpnlNurseRecord.Size = New System.Drawing.Size(1264, 485)
        Me.fpnlNurseRecord.Visible = False
        Me.NurseRecordBundleFlyout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NurseRecordBundleFlyout.Name = "NurseRecordBundleFlyout"
        Me.NurseRecordBundleFlyout.Visible = False
        Me.Splitter8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Splitter8.Name = "Splitter8"
        Me.Splitter8.Size = New System.Drawing.Size(2, 441)
        Me.pnlNRRight.Controls.Add(Me.NurseRecordPanel)
        Me.pnlNRRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlNRRight.Name = "pnlNRRight"
        Me.pnlNRRight.Size = New System.Drawing.Size(689, 441)
        Me.NurseRecordPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NurseRecordPanel.Name = "NurseRecordPanel"
        Me.NurseRecordTopPanel.Controls.Add(Me.btnNRbundle)
        Me.NurseRecordTopPanel.Controls.Add(Me.btnNRsave)
        Me.NurseRecordTopPanel.Controls.Add(Me.btnNRdel)
        Me.NurseRecordTopPanel.Controls.Add(Me.btnExitNR)
        Me.NurseRecordTopPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.NurseRecordTopPanel.Name = "NurseRecordTopPanel"
        Me.NurseRecordTopPanel.Size = New System.Drawing.Size(1264, 40)
        Me.btnNRbundle.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnNRbundle.Name = "btnNRbundle"
        Me.btnNRbundle.Size = New System.Drawing.Size(90, 36)
        Me.btnNRbundle.Text = "기초묶음"
        Me.btnNRsave.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNRsave.Name = "btnNRsave"
        Me.btnNRsave.Size = New System.Drawing.Size(80, 36)
        Me.btnNRsave.Text = "저장"
        Me.btnExitNR.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnExitNR.Name = "btnExitNR"
        Me.btnExitNR.Size = New System.Drawing.Size(80, 36)
        Me.btnExitNR.Text = "닫기"
        Me.btnNRdel.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnNRdel.Name = "btnNRdel"
        Me.btnNRdel.Size = New System.Drawing.Size(80, 36)
        Me.btnNRdel.Text = "삭제"
        '
        'PanelControl1 / FlyOut_Setting: layout settings shown from btnSetting
        '
        Me.PanelControl1.Controls.Add(Me.KardexSettingControl1)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(260, 160)
        Me.KardexSettingControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KardexSettingControl1.Name = "KardexSettingControl1"
        Me.FlyOut_Setting.Content = Me.PanelControl1
        Me.FlyOut_Setting.DropShadow = True
        Me.FlyOut_Setting.Parent = Me
        Me.FlyOut_Setting.TargetControl = Me.btnSetting
        '
        'search days (kept in seSearchDays, see LoadSettings)
        '
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Size = New System.Drawing.Size(1400, 0)
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Size = New System.Drawing.Size(1400, 0)
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 860)
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 860)
        Me.seSearchDays.EditValue = 7
        Me.seSearchDays.Caption = "조회일수"
        Me.popSearchSetting.AddItem(Me.seSearchDays)
        Me.btnSearch2.DropDownControl = Me.popSearchSetting
        '
        'sprIb_Sheet1
        '
        Me.sprIb_Sheet1.Reset()
        Me.sprIb_Sheet1.SheetName = "환자목록"
        Me.sprIb_Sheet1.ColumnCount = 6
        Me.sprIb_Sheet1.RowCount = 0
        Me.sprIb_Sheet1.Columns.Get(0).Label = "K"
        Me.sprIb_Sheet1.Columns.Get(0).Tag = "Chk"
        Me.sprIb_Sheet1.Columns.Get(0).Width = 24.0!
        Me.sprIb_Sheet1.Columns.Get(1).Label = "병실"
        Me.sprIb_Sheet1.Columns.Get(1).Tag = "병실"
        Me.sprIb_Sheet1.Columns.Get(1).Width = 42.0!
        Me.sprIb_Sheet1.Columns.Get(2).Label = "차트번호"
        Me.sprIb_Sheet1.Columns.Get(2).Tag = "차트번호"
        Me.sprIb_Sheet1.Columns.Get(2).Width = 62.0!
        Me.sprIb_Sheet1.Columns.Get(3).Label = "수진자명"
        Me.sprIb_Sheet1.Columns.Get(3).Tag = "수진자명"
        Me.sprIb_Sheet1.Columns.Get(3).Width = 62.0!
        Me.sprIb_Sheet1.Columns.Get(4).Label = "성/나이"
        Me.sprIb_Sheet1.Columns.Get(4).Tag = "성나이"
        Me.sprIb_Sheet1.Columns.Get(4).Width = 48.0!
        Me.sprIb_Sheet1.Columns.Get(5).Label = "입원일자"
        Me.sprIb_Sheet1.Columns.Get(5).Tag = "입원일자"
        Me.sprIb_Sheet1.Columns.Get(5).Width = 72.0!
        '
        'sprInfo_Sheet1
        '
        Me.sprInfo_Sheet1.Reset()
        Me.sprInfo_Sheet1.SheetName = "환자정보"
        Me.sprInfo_Sheet1.ColumnCount = 13
        Me.sprInfo_Sheet1.RowCount = 0
        Me.sprInfo_Sheet1.Columns.Get(0).Label = "차트번호"
        Me.sprInfo_Sheet1.Columns.Get(0).Tag = "차트번호"
        Me.sprInfo_Sheet1.Columns.Get(0).Width = 62.0!
        Me.sprInfo_Sheet1.Columns.Get(1).Label = "유형"
        Me.sprInfo_Sheet1.Columns.Get(1).Tag = "유형"
        Me.sprInfo_Sheet1.Columns.Get(1).Width = 36.0!
        Me.sprInfo_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.sprInfo_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.sprInfo_Sheet1.Columns.Get(2).Width = 62.0!
        Me.sprInfo_Sheet1.Columns.Get(3).Label = "성/나이"
        Me.sprInfo_Sheet1.Columns.Get(3).Tag = "성나이"
        Me.sprInfo_Sheet1.Columns.Get(3).Width = 48.0!
        Me.sprInfo_Sheet1.Columns.Get(4).Label = "진료실"
        Me.sprInfo_Sheet1.Columns.Get(4).Tag = "진료실"
        Me.sprInfo_Sheet1.Columns.Get(4).Width = 56.0!
        Me.sprInfo_Sheet1.Columns.Get(5).Label = "병동"
        Me.sprInfo_Sheet1.Columns.Get(5).Tag = "병동"
        Me.sprInfo_Sheet1.Columns.Get(5).Width = 56.0!
        Me.sprInfo_Sheet1.Columns.Get(6).Label = "전화번호"
        Me.sprInfo_Sheet1.Columns.Get(6).Tag = "전화번호"
        Me.sprInfo_Sheet1.Columns.Get(6).Width = 90.0!
        Me.sprInfo_Sheet1.Columns.Get(7).Label = "주소"
        Me.sprInfo_Sheet1.Columns.Get(7).Tag = "주소"
        Me.sprInfo_Sheet1.Columns.Get(7).Width = 200.0!
        Me.sprInfo_Sheet1.Columns.Get(8).Label = "입원일자"
        Me.sprInfo_Sheet1.Columns.Get(8).Tag = "입원일자"
        Me.sprInfo_Sheet1.Columns.Get(8).Width = 72.0!
        Me.sprInfo_Sheet1.Columns.Get(9).Label = "HD"
        Me.sprInfo_Sheet1.Columns.Get(9).Tag = "HD"
        Me.sprInfo_Sheet1.Columns.Get(9).Width = 36.0!
        Me.sprInfo_Sheet1.Columns.Get(10).Label = "수술일자"
        Me.sprInfo_Sheet1.Columns.Get(10).Tag = "수술일자"
        Me.sprInfo_Sheet1.Columns.Get(10).Width = 72.0!
        Me.sprInfo_Sheet1.Columns.Get(11).Label = "POD"
        Me.sprInfo_Sheet1.Columns.Get(11).Tag = "POD"
        Me.sprInfo_Sheet1.Columns.Get(11).Width = 36.0!
        Me.sprInfo_Sheet1.Columns.Get(12).Label = "수술명"
        Me.sprInfo_Sheet1.Columns.Get(12).Tag = "수술명"
        Me.sprInfo_Sheet1.Columns.Get(12).Width = 160.0!
        '
        'sprSK_Sheet1
        '
        Me.sprSK_Sheet1.Reset()
        Me.sprSK_Sheet1.SheetName = "상병"
        Me.sprSK_Sheet1.ColumnCount = 8
        Me.sprSK_Sheet1.RowCount = 0
        Me.sprSK_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSK_Sheet1.Columns.Get(0).Tag = "코드"
        Me.sprSK_Sheet1.Columns.Get(0).Width = 56.0!
        Me.sprSK_Sheet1.Columns.Get(1).Label = "상병명칭"
        Me.sprSK_Sheet1.Columns.Get(1).Tag = "상병명칭"
        Me.sprSK_Sheet1.Columns.Get(1).Width = 180.0!
        Me.sprSK_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSK_Sheet1.Columns.Get(2).Tag = "P"
        Me.sprSK_Sheet1.Columns.Get(2).Width = 22.0!
        Me.sprSK_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSK_Sheet1.Columns.Get(3).Tag = "과"
        Me.sprSK_Sheet1.Columns.Get(3).Width = 30.0!
        Me.sprSK_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSK_Sheet1.Columns.Get(4).Tag = "개시일자"
        Me.sprSK_Sheet1.Columns.Get(4).Width = 72.0!
        Me.sprSK_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSK_Sheet1.Columns.Get(5).Tag = "결"
        Me.sprSK_Sheet1.Columns.Get(5).Width = 22.0!
        Me.sprSK_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSK_Sheet1.Columns.Get(6).Tag = "상"
        Me.sprSK_Sheet1.Columns.Get(6).Width = 22.0!
        Me.sprSK_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSK_Sheet1.Columns.Get(7).Tag = "특정기호"
        Me.sprSK_Sheet1.Columns.Get(7).Width = 56.0!
        '
        'sprKardex_Sheet1
        '
        Me.sprKardex_Sheet1.Reset()
        Me.sprKardex_Sheet1.SheetName = "비고"
        Me.sprKardex_Sheet1.ColumnCount = 3
        Me.sprKardex_Sheet1.RowCount = 0
        Me.sprKardex_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprKardex_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprKardex_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprKardex_Sheet1.Columns.Get(1).Label = "근무"
        Me.sprKardex_Sheet1.Columns.Get(1).Tag = "근무"
        Me.sprKardex_Sheet1.Columns.Get(1).Width = 40.0!
        Me.sprKardex_Sheet1.Columns.Get(2).Label = "비고"
        Me.sprKardex_Sheet1.Columns.Get(2).Tag = "비고"
        Me.sprKardex_Sheet1.Columns.Get(2).Width = 300.0!
        '
        'SheetView1
        '
        Me.SheetView1.Reset()
        Me.SheetView1.SheetName = "비고2"
        Me.SheetView1.ColumnCount = 3
        Me.SheetView1.RowCount = 0
        Me.SheetView1.Columns.Get(0).Label = "일자"
        Me.SheetView1.Columns.Get(0).Tag = "일자"
        Me.SheetView1.Columns.Get(0).Width = 72.0!
        Me.SheetView1.Columns.Get(1).Label = "근무"
        Me.SheetView1.Columns.Get(1).Tag = "근무"
        Me.SheetView1.Columns.Get(1).Width = 40.0!
        Me.SheetView1.Columns.Get(2).Label = "비고2"
        Me.SheetView1.Columns.Get(2).Tag = "비고"
        Me.SheetView1.Columns.Get(2).Width = 300.0!
        '
        'sprData2_Sheet1
        '
        Me.sprData2_Sheet1.Reset()
        Me.sprData2_Sheet1.SheetName = "투약_주사기록"
        Me.sprData2_Sheet1.ColumnCount = 8
        Me.sprData2_Sheet1.RowCount = 0
        Me.sprData2_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet1.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet1.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet1.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet1.Columns.Get(2).Label = "R"
        Me.sprData2_Sheet1.Columns.Get(2).Tag = "R"
        Me.sprData2_Sheet1.Columns.Get(2).Width = 28.0!
        Me.sprData2_Sheet1.Columns.Get(3).Label = "명칭"
        Me.sprData2_Sheet1.Columns.Get(3).Tag = "명칭"
        Me.sprData2_Sheet1.Columns.Get(3).Width = 220.0!
        Me.sprData2_Sheet1.Columns.Get(4).Label = "일투"
        Me.sprData2_Sheet1.Columns.Get(4).Tag = "일투"
        Me.sprData2_Sheet1.Columns.Get(4).Width = 40.0!
        Me.sprData2_Sheet1.Columns.Get(5).Label = "D"
        Me.sprData2_Sheet1.Columns.Get(5).Tag = "D"
        Me.sprData2_Sheet1.Columns.Get(5).Width = 30.0!
        Me.sprData2_Sheet1.Columns.Get(6).Label = "용법"
        Me.sprData2_Sheet1.Columns.Get(6).Tag = "용법"
        Me.sprData2_Sheet1.Columns.Get(6).Width = 140.0!
        Me.sprData2_Sheet1.Columns.Get(7).Label = "참고사항"
        Me.sprData2_Sheet1.Columns.Get(7).Tag = "참고사항"
        Me.sprData2_Sheet1.Columns.Get(7).Width = 140.0!
        '
        'sprData2_Sheet2
        '
        Me.sprData2_Sheet2.Reset()
        Me.sprData2_Sheet2.SheetName = "검사기록"
        Me.sprData2_Sheet2.ColumnCount = 5
        Me.sprData2_Sheet2.RowCount = 0
        Me.sprData2_Sheet2.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet2.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet2.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet2.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet2.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet2.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet2.Columns.Get(2).Label = "명칭"
        Me.sprData2_Sheet2.Columns.Get(2).Tag = "명칭"
        Me.sprData2_Sheet2.Columns.Get(2).Width = 220.0!
        Me.sprData2_Sheet2.Columns.Get(3).Label = "결과"
        Me.sprData2_Sheet2.Columns.Get(3).Tag = "결과"
        Me.sprData2_Sheet2.Columns.Get(3).Width = 100.0!
        Me.sprData2_Sheet2.Columns.Get(4).Label = "정상치"
        Me.sprData2_Sheet2.Columns.Get(4).Tag = "정상치"
        Me.sprData2_Sheet2.Columns.Get(4).Width = 120.0!
        '
        'sprData2_Sheet3
        '
        Me.sprData2_Sheet3.Reset()
        Me.sprData2_Sheet3.SheetName = "Xray"
        Me.sprData2_Sheet3.ColumnCount = 7
        Me.sprData2_Sheet3.RowCount = 0
        Me.sprData2_Sheet3.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet3.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet3.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet3.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet3.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet3.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet3.Columns.Get(2).Label = "명칭"
        Me.sprData2_Sheet3.Columns.Get(2).Tag = "명칭"
        Me.sprData2_Sheet3.Columns.Get(2).Width = 220.0!
        Me.sprData2_Sheet3.Columns.Get(3).Label = "일투"
        Me.sprData2_Sheet3.Columns.Get(3).Tag = "일투"
        Me.sprData2_Sheet3.Columns.Get(3).Width = 40.0!
        Me.sprData2_Sheet3.Columns.Get(4).Label = "D"
        Me.sprData2_Sheet3.Columns.Get(4).Tag = "D"
        Me.sprData2_Sheet3.Columns.Get(4).Width = 30.0!
        Me.sprData2_Sheet3.Columns.Get(5).Label = "용법"
        Me.sprData2_Sheet3.Columns.Get(5).Tag = "용법"
        Me.sprData2_Sheet3.Columns.Get(5).Width = 140.0!
        Me.sprData2_Sheet3.Columns.Get(6).Label = "참고사항"
        Me.sprData2_Sheet3.Columns.Get(6).Tag = "참고사항"
        Me.sprData2_Sheet3.Columns.Get(6).Width = 140.0!
        '
        'sprData2_Sheet4
        '
        Me.sprData2_Sheet4.Reset()
        Me.sprData2_Sheet4.SheetName = "처치기록"
        Me.sprData2_Sheet4.ColumnCount = 7
        Me.sprData2_Sheet4.RowCount = 0
        Me.sprData2_Sheet4.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet4.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet4.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet4.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet4.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet4.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet4.Columns.Get(2).Label = "명칭"
        Me.sprData2_Sheet4.Columns.Get(2).Tag = "명칭"
        Me.sprData2_Sheet4.Columns.Get(2).Width = 220.0!
        Me.sprData2_Sheet4.Columns.Get(3).Label = "일투"
        Me.sprData2_Sheet4.Columns.Get(3).Tag = "일투"
        Me.sprData2_Sheet4.Columns.Get(3).Width = 40.0!
        Me.sprData2_Sheet4.Columns.Get(4).Label = "D"
        Me.sprData2_Sheet4.Columns.Get(4).Tag = "D"
        Me.sprData2_Sheet4.Columns.Get(4).Width = 30.0!
        Me.sprData2_Sheet4.Columns.Get(5).Label = "용법"
        Me.sprData2_Sheet4.Columns.Get(5).Tag = "용법"
        Me.sprData2_Sheet4.Columns.Get(5).Width = 140.0!
        Me.sprData2_Sheet4.Columns.Get(6).Label = "참고사항"
        Me.sprData2_Sheet4.Columns.Get(6).Tag = "참고사항"
        Me.sprData2_Sheet4.Columns.Get(6).Width = 140.0!
        '
        'sprData2_Sheet5
        '
        Me.sprData2_Sheet5.Reset()
        Me.sprData2_Sheet5.SheetName = "PRN처방"
        Me.sprData2_Sheet5.ColumnCount = 7
        Me.sprData2_Sheet5.RowCount = 0
        Me.sprData2_Sheet5.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet5.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet5.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet5.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet5.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet5.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet5.Columns.Get(2).Label = "명칭"
        Me.sprData2_Sheet5.Columns.Get(2).Tag = "명칭"
        Me.sprData2_Sheet5.Columns.Get(2).Width = 220.0!
        Me.sprData2_Sheet5.Columns.Get(3).Label = "일투"
        Me.sprData2_Sheet5.Columns.Get(3).Tag = "일투"
        Me.sprData2_Sheet5.Columns.Get(3).Width = 40.0!
        Me.sprData2_Sheet5.Columns.Get(4).Label = "D"
        Me.sprData2_Sheet5.Columns.Get(4).Tag = "D"
        Me.sprData2_Sheet5.Columns.Get(4).Width = 30.0!
        Me.sprData2_Sheet5.Columns.Get(5).Label = "용법"
        Me.sprData2_Sheet5.Columns.Get(5).Tag = "용법"
        Me.sprData2_Sheet5.Columns.Get(5).Width = 140.0!
        Me.sprData2_Sheet5.Columns.Get(6).Label = "참고사항"
        Me.sprData2_Sheet5.Columns.Get(6).Tag = "참고사항"
        Me.sprData2_Sheet5.Columns.Get(6).Width = 140.0!
        '
        'sprData2_Sheet6
        '
        Me.sprData2_Sheet6.Reset()
        Me.sprData2_Sheet6.SheetName = "처방지시오더"
        Me.sprData2_Sheet6.ColumnCount = 6
        Me.sprData2_Sheet6.RowCount = 0
        Me.sprData2_Sheet6.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet6.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet6.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet6.Columns.Get(1).Label = "명칭"
        Me.sprData2_Sheet6.Columns.Get(1).Tag = "명칭"
        Me.sprData2_Sheet6.Columns.Get(1).Width = 260.0!
        Me.sprData2_Sheet6.Columns.Get(2).Label = "일투"
        Me.sprData2_Sheet6.Columns.Get(2).Tag = "일투"
        Me.sprData2_Sheet6.Columns.Get(2).Width = 40.0!
        Me.sprData2_Sheet6.Columns.Get(3).Label = "D"
        Me.sprData2_Sheet6.Columns.Get(3).Tag = "D"
        Me.sprData2_Sheet6.Columns.Get(3).Width = 30.0!
        Me.sprData2_Sheet6.Columns.Get(4).Label = "참고사항"
        Me.sprData2_Sheet6.Columns.Get(4).Tag = "참고사항"
        Me.sprData2_Sheet6.Columns.Get(4).Width = 160.0!
        Me.sprData2_Sheet6.Columns.Get(5).Label = "오더일자"
        Me.sprData2_Sheet6.Columns.Get(5).Tag = "오더일자"
        Me.sprData2_Sheet6.Columns.Get(5).Width = 72.0!
        '
        'sprData2_Sheet7
        '
        Me.sprData2_Sheet7.Reset()
        Me.sprData2_Sheet7.SheetName = "판독결과"
        Me.sprData2_Sheet7.ColumnCount = 4
        Me.sprData2_Sheet7.RowCount = 0
        Me.sprData2_Sheet7.Columns.Get(0).Label = "일자"
        Me.sprData2_Sheet7.Columns.Get(0).Tag = "일자"
        Me.sprData2_Sheet7.Columns.Get(0).Width = 72.0!
        Me.sprData2_Sheet7.Columns.Get(1).Label = "코드"
        Me.sprData2_Sheet7.Columns.Get(1).Tag = "코드"
        Me.sprData2_Sheet7.Columns.Get(1).Width = 62.0!
        Me.sprData2_Sheet7.Columns.Get(2).Label = "명칭"
        Me.sprData2_Sheet7.Columns.Get(2).Tag = "명칭"
        Me.sprData2_Sheet7.Columns.Get(2).Width = 180.0!
        Me.sprData2_Sheet7.Columns.Get(3).Label = "판독결과"
        Me.sprData2_Sheet7.Columns.Get(3).Tag = "판독결과"
        Me.sprData2_Sheet7.Columns.Get(3).Width = 360.0!
        '
        'sprRecord_Sheet1
        '
        Me.sprRecord_Sheet1.Reset()
        Me.sprRecord_Sheet1.SheetName = "경과기록"
        Me.sprRecord_Sheet1.ColumnCount = 2
        Me.sprRecord_Sheet1.RowCount = 0
        Me.sprRecord_Sheet1.Columns.Get(0).Label = "일자"
        Me.sprRecord_Sheet1.Columns.Get(0).Tag = "일자"
        Me.sprRecord_Sheet1.Columns.Get(0).Width = 72.0!
        Me.sprRecord_Sheet1.Columns.Get(1).Label = "내용"
        Me.sprRecord_Sheet1.Columns.Get(1).Tag = "내용"
        Me.sprRecord_Sheet1.Columns.Get(1).Width = 420.0!
        '
        'sprRecord_Sheet2
        '
        Me.sprRecord_Sheet2.Reset()
        Me.sprRecord_Sheet2.SheetName = "수술기록"
        Me.sprRecord_Sheet2.ColumnCount = 2
        Me.sprRecord_Sheet2.RowCount = 0
        Me.sprRecord_Sheet2.Columns.Get(0).Label = "일자"
        Me.sprRecord_Sheet2.Columns.Get(0).Tag = "일자"
        Me.sprRecord_Sheet2.Columns.Get(0).Width = 72.0!
        Me.sprRecord_Sheet2.Columns.Get(1).Label = "내용"
        Me.sprRecord_Sheet2.Columns.Get(1).Tag = "내용"
        Me.sprRecord_Sheet2.Columns.Get(1).Width = 420.0!
        '
        'sprRecord_Sheet3
        '
        Me.sprRecord_Sheet3.Reset()
        Me.sprRecord_Sheet3.SheetName = "협진기록"
        Me.sprRecord_Sheet3.ColumnCount = 2
        Me.sprRecord_Sheet3.RowCount = 0
        Me.sprRecord_Sheet3.Columns.Get(0).Label = "일자"
        Me.sprRecord_Sheet3.Columns.Get(0).Tag = "일자"
        Me.sprRecord_Sheet3.Columns.Get(0).Width = 72.0!
        Me.sprRecord_Sheet3.Columns.Get(1).Label = "내용"
        Me.sprRecord_Sheet3.Columns.Get(1).Tag = "내용"
        Me.sprRecord_Sheet3.Columns.Get(1).Width = 420.0!
        '
        'spr식이_식이
        '
        Me.spr식이_식이.Reset()
        Me.spr식이_식이.SheetName = "식이"
        Me.spr식이_식이.ColumnCount = 26
        Me.spr식이_식이.RowCount = 0
        Me.spr식이_식이.Columns.Get(0).Label = "배식일자"
        Me.spr식이_식이.Columns.Get(0).Tag = "배식일자"
        Me.spr식이_식이.Columns.Get(0).Width = 72.0!
        Me.spr식이_식이.Columns.Get(1).Label = "아침"
        Me.spr식이_식이.Columns.Get(1).Tag = "Cb"
        Me.spr식이_식이.Columns.Get(1).Width = 24.0!
        Me.spr식이_식이.Columns.Get(2).Label = "시간"
        Me.spr식이_식이.Columns.Get(2).Tag = "시간b"
        Me.spr식이_식이.Columns.Get(2).Width = 40.0!
        Me.spr식이_식이.Columns.Get(3).Label = "식이"
        Me.spr식이_식이.Columns.Get(3).Tag = "식이b"
        Me.spr식이_식이.Columns.Get(3).Width = 90.0!
        Me.spr식이_식이.Columns.Get(4).Label = "보호자"
        Me.spr식이_식이.Columns.Get(4).Tag = "보호자b"
        Me.spr식이_식이.Columns.Get(4).Width = 70.0!
        Me.spr식이_식이.Columns.Get(5).Label = "칼로리"
        Me.spr식이_식이.Columns.Get(5).Tag = "칼로리b"
        Me.spr식이_식이.Columns.Get(5).Width = 44.0!
        Me.spr식이_식이.Columns.Get(6).Label = "메모"
        Me.spr식이_식이.Columns.Get(6).Tag = "메모b"
        Me.spr식이_식이.Columns.Get(6).Width = 80.0!
        Me.spr식이_식이.Columns.Get(7).Label = "점심"
        Me.spr식이_식이.Columns.Get(7).Tag = "Cl"
        Me.spr식이_식이.Columns.Get(7).Width = 24.0!
        Me.spr식이_식이.Columns.Get(8).Label = "시간"
        Me.spr식이_식이.Columns.Get(8).Tag = "시간l"
        Me.spr식이_식이.Columns.Get(8).Width = 40.0!
        Me.spr식이_식이.Columns.Get(9).Label = "식이"
        Me.spr식이_식이.Columns.Get(9).Tag = "식이l"
        Me.spr식이_식이.Columns.Get(9).Width = 90.0!
        Me.spr식이_식이.Columns.Get(10).Label = "보호자"
        Me.spr식이_식이.Columns.Get(10).Tag = "보호자l"
        Me.spr식이_식이.Columns.Get(10).Width = 70.0!
        Me.spr식이_식이.Columns.Get(11).Label = "칼로리"
        Me.spr식이_식이.Columns.Get(11).Tag = "칼로리l"
        Me.spr식이_식이.Columns.Get(11).Width = 44.0!
        Me.spr식이_식이.Columns.Get(12).Label = "메모"
        Me.spr식이_식이.Columns.Get(12).Tag = "메모l"
        Me.spr식이_식이.Columns.Get(12).Width = 80.0!
        Me.spr식이_식이.Columns.Get(13).Label = "저녁"
        Me.spr식이_식이.Columns.Get(13).Tag = "Cd"
        Me.spr식이_식이.Columns.Get(13).Width = 24.0!
        Me.spr식이_식이.Columns.Get(14).Label = "시간"
        Me.spr식이_식이.Columns.Get(14).Tag = "시간d"
        Me.spr식이_식이.Columns.Get(14).Width = 40.0!
        Me.spr식이_식이.Columns.Get(15).Label = "식이"
        Me.spr식이_식이.Columns.Get(15).Tag = "식이d"
        Me.spr식이_식이.Columns.Get(15).Width = 90.0!
        Me.spr식이_식이.Columns.Get(16).Label = "보호자"
        Me.spr식이_식이.Columns.Get(16).Tag = "보호자d"
        Me.spr식이_식이.Columns.Get(16).Width = 70.0!
        Me.spr식이_식이.Columns.Get(17).Label = "칼로리"
        Me.spr식이_식이.Columns.Get(17).Tag = "칼로리d"
        Me.spr식이_식이.Columns.Get(17).Width = 44.0!
        Me.spr식이_식이.Columns.Get(18).Label = "메모"
        Me.spr식이_식이.Columns.Get(18).Tag = "메모d"
        Me.spr식이_식이.Columns.Get(18).Width = 80.0!
        Me.spr식이_식이.Columns.Get(19).Label = "간식"
        Me.spr식이_식이.Columns.Get(19).Tag = "Ck"
        Me.spr식이_식이.Columns.Get(19).Width = 24.0!
        Me.spr식이_식이.Columns.Get(20).Label = "시간"
        Me.spr식이_식이.Columns.Get(20).Tag = "시간k"
        Me.spr식이_식이.Columns.Get(20).Width = 40.0!
        Me.spr식이_식이.Columns.Get(21).Label = "식이"
        Me.spr식이_식이.Columns.Get(21).Tag = "식이k"
        Me.spr식이_식이.Columns.Get(21).Width = 90.0!
        Me.spr식이_식이.Columns.Get(22).Label = "보호자"
        Me.spr식이_식이.Columns.Get(22).Tag = "보호자k"
        Me.spr식이_식이.Columns.Get(22).Width = 70.0!
        Me.spr식이_식이.Columns.Get(23).Label = "칼로리"
        Me.spr식이_식이.Columns.Get(23).Tag = "칼로리k"
        Me.spr식이_식이.Columns.Get(23).Width = 44.0!
        Me.spr식이_식이.Columns.Get(24).Label = "메모"
        Me.spr식이_식이.Columns.Get(24).Tag = "메모k"
        Me.spr식이_식이.Columns.Get(24).Width = 80.0!
        Me.spr식이_식이.Columns.Get(25).Label = "blAuto"
        Me.spr식이_식이.Columns.Get(25).Tag = "blAuto"
        Me.spr식이_식이.Columns.Get(25).Width = 10.0!
        '
        'SheetView2
        '
        Me.SheetView2.Reset()
        Me.SheetView2.SheetName = "식이(임상관찰)"
        Me.SheetView2.ColumnCount = 0
        Me.SheetView2.RowCount = 5
        Me.SheetView2.ColumnHeader.Visible = False
        '
        'spr식이임상관찰_Sheet1
        '
        Me.spr식이임상관찰_Sheet1.Reset()
        Me.spr식이임상관찰_Sheet1.SheetName = "임상관찰"
        Me.spr식이임상관찰_Sheet1.ColumnCount = 0
        Me.spr식이임상관찰_Sheet1.RowCount = 0

        Me.sprIb_Sheet1.Columns.Get(0).CellType = CheckBoxCellType1
        Me.sprIb_Sheet1.Columns.Get(0).Locked = True
        Me.sprInfo_Sheet1.RowCount = 1
        Me.sprInfo_Sheet1.RowHeader.Visible = False
        Me.sprInfo_Sheet1.Columns.Get(0).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(1).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(2).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(3).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(4).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(5).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(6).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(7).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(8).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(9).Locked = True
        Me.sprInfo_Sheet1.Columns.Get(11).Locked = True
        TextCellType1.Multiline = True
        TextCellType1.WordWrap = True
        Me.sprKardex_Sheet1.Columns.Get(2).CellType = TextCellType1
        Me.SheetView1.Columns.Get(2).CellType = TextCellType1
        Me.sprRecord_Sheet1.Columns.Get(1).CellType = TextCellType1
        Me.sprRecord_Sheet2.Columns.Get(1).CellType = TextCellType1
        Me.sprRecord_Sheet3.Columns.Get(1).CellType = TextCellType1
        Me.sprData2_Sheet7.Columns.Get(3).CellType = TextCellType1
        Me.spr식이_식이.Columns.Get(1).CellType = CheckBoxCellType2
        Me.spr식이_식이.Columns.Get(7).CellType = CheckBoxCellType2
        Me.spr식이_식이.Columns.Get(13).CellType = CheckBoxCellType2
        Me.spr식이_식이.Columns.Get(19).CellType = CheckBoxCellType2
        Me.spr식이_식이.Columns.Get(25).Visible = False
        Me.spr식이_식이.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.SheetView2.RowHeader.Cells.Get(0, 0).Value = "일자"
        Me.SheetView2.RowHeader.Cells.Get(1, 0).Value = "구분"
        Me.SheetView2.RowHeader.Cells.Get(2, 0).Value = "아침"
        Me.SheetView2.RowHeader.Cells.Get(3, 0).Value = "점심"
        Me.SheetView2.RowHeader.Cells.Get(4, 0).Value = "저녁"
        Me.spr식이임상관찰_Sheet1.ColumnHeader.Visible = False
        '
        'frmKardex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1400, 860)
        Me.Controls.Add(Me.fpnlNurseRecord)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Splitter5)
        Me.Controls.Add(Me.pnlData1)
        Me.Controls.Add(Me.PanelEx1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.KeyPreview = True
        Me.Name = "frmKardex"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kardex"
        Me.PanelEx1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.pnlData1.ResumeLayout(False)
        CType(Me.sprIb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprIb_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.XtraTabControl1.ResumeLayout(False)
        Me.pnlData2.ResumeLayout(False)
        CType(Me.sprData2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab간호기록.ResumeLayout(False)
        Me.fpnlNurseRecord.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents sprInfo As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInfo_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlData2 As System.Windows.Forms.Panel
    Friend WithEvents sprData2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprData2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprData2_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprData2_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprData2_Sheet4 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprData2_Sheet5 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabData2 As DevComponents.DotNetBar.TabStrip
    Friend WithEvents tabi투약주사기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabi검사기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabiXray As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabi처치기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabiPRN처방 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents sprSK As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSK_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlHistory As System.Windows.Forms.Panel
    Friend WithEvents txtHistory As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprRecord As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprRecord_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprRecord_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprRecord_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents pnlData1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents sprIb As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprIb_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tab간호기록 As DevComponents.DotNetBar.TabControl
    Friend WithEvents pnl간호기록 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi간호기록 As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnl바이탈사인 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi바이탈사인 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi식이 As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnl식이임상관찰 As DevComponents.DotNetBar.TabControlPanel
End Class
