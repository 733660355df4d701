Partial Class frmEMRWardRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents com_Nurse As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents com_jinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents dt_IbYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents txt_Sex As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_yuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_bscode As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents dt_ymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents txt_suName As DevComponents.DotNetBar.Controls.TextBoxX
End Class
