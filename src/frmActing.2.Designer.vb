Partial Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm
#Region "Windows Form Designer generated code "
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents optSort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optSort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optSort0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbGroup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optOk2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optOk1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optOk0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkType0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbWard2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbWard As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents optOk3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprActing As FarPoint.Win.Spread.FpSpread
	Friend WithEvents sprActing_Sheet1 As FarPoint.Win.Spread.SheetView
	Friend WithEvents chkAllTime As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNurseShow As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmbYongbup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbYsCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlSave As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkTewonYak As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtiEtime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiStime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkTime As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbHyang As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblHyang As Label
    Friend WithEvents ctms As ContextMenuStrip
    Friend WithEvents 선택 As System.Windows.Forms.ToolStripMenuItem
#End Region
End Class
