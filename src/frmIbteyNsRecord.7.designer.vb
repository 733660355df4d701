Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents LabelX52 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txt주증상 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents opt외부필름_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt외부필름_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dti발병일 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dti입원일자 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents opt입원방법_기타 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원방법_도보 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원방법_눕는차 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원방법_휠체어 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt병동 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx19 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt흡연 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt흡연_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt흡연_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX42 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX43 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx18 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt음주 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt음주_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt음주_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX40 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX41 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx17 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dt영양_Tube As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents opt영양_치료식 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt영양_일반식 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX37 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx16 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt수면상태_보조방법 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt수면상태_불면 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt수면상태_정상 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX35 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt알레르기 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt알레르기_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt알레르기_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt가족력_관계 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt가족력_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt가족력_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX

End Class
