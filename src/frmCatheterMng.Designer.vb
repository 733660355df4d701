<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCatheterMng
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    Friend WithEvents pnlTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblIbYmd As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSuName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblChart As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents btnDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblGender As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBirth As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBsCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlSpr As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlInsert As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtiTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtrTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblAuto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CMS As ContextMenuStrip
    Friend WithEvents 삭제ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbSaup As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnl01 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents sprAllList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents pnl02 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnl01Spr As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnl01Top As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chk03 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk02 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chk01 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtp_ymd As DateTimePicker
    Friend WithEvents sprAllList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbBs As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSearch As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnListExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnListPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemoveDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInputDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRemovetimeDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnInputtimeDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dti_insertYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dti_removeYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents pnlPeriod As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dti_Eymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dti_Symd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbJinchal As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBack As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents pnlTongMain As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlTongTop As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnTongExit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTongExcel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTongPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sprTongList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprTongList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtiTongEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiTongSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents btnSearchTong As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnForms As DevExpress.XtraEditors.DropDownButton

    Public CurrentUser As cspVarSetup.clsVarSetup.userRecord
    Public Chart As String
    Public AdmissionYmd As String
    Public WardCode As String
    Public Jinchal As String
    Public Weibgu As String
    Public Yuhyung As String
    Public Saup As String
    Private Ictl As Ictl
End Class
