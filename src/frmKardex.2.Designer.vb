Partial Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents tabi식이임상관찰 As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnlIOSheet As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiIOSheet As DevComponents.DotNetBar.TabItem
    Friend WithEvents spr식이임상관찰 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr식이 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr식이_식이 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ctmsBigo As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 비고삭제ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy비고 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy과거력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi비고출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi비고엑셀저장 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sprData2_Sheet6 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fpnlNurseRecord As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter
    Friend WithEvents spr식이임상관찰_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkPRNNotEnd As DevExpress.XtraEditors.CheckEdit

    Friend WithEvents tabi처방지시오더 As DevComponents.DotNetBar.TabItem

    Friend WithEvents ctmsBigo2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 비고삭제2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCopy비고2 As ToolStripMenuItem
    Friend WithEvents tsmi비고출력2 As ToolStripMenuItem
    Friend WithEvents tsmi비고엑셀저장2 As ToolStripMenuItem
End Class
