Imports DevComponents.DotNetBar

Partial Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx15 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chk배뇨상태_유치도뇨 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배뇨상태_배뇨곤란 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배뇨상태_기저귀 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배뇨상태_혈뇨 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chk배뇨상태_빈뇨 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배뇨상태_정상 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt배뇨상태_Fr As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx14 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt배설상태_보조방법 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX85 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chk배설상태_변비 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배설상태_실변 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk배설상태_배설 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dt배설상태_마지막배변일 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chk배설상태_정상 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX84 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx11 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chk과거력_기타 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk과거력_뇌졸증 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk과거력_결핵 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk과거력_간염 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk과거력_당뇨 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk과거력_고혈압 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt과거력_기타 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt과거력_유 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt과거력_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX20 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt투약경로_종류 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt투약경로_가루약 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt투약경로_알약 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX17 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txt입원경로 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents opt입원경로_기타 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원경로_타병원 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원경로_응급실 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원경로_집 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt입원경로_외래 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmb진료실 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX36 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As LabelX
    Friend WithEvents LabelX33 As LabelX
    Friend WithEvents LabelX14 As LabelX
    Friend WithEvents LabelX24 As LabelX
End Class
