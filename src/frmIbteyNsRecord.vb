' Declares the designer-side half of a partial Office-styled form that implements a controller
' interface from the same namespace as its controller field. It holds the form's controls: labels,
' patient text boxes, option check boxes grouped in panels, action buttons and a spreadsheet grid.
' It also holds private state tying the form to a controller, a model, a record of type Nsrec and
' a user record. Because every control field is declared WithEvents, event handlers in other parts
' of the class can bind to them with Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmIbteyNsRecord
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Controller.입퇴원간호기록지.IIbteyNsRecord

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelX45 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX44 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents txt_chart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_Tel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Each education option is a separate CheckBoxX field, not one list control, so code that
    ''' reads or sets the chosen level must check or clear each box on its own.
    ''' </summary>
    Friend WithEvents opt교육_기타 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt교육_전문대이상 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt교육_고졸 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt교육_중졸 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt교육_초졸 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt교육_무 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt_Juso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Marital status is also held as two independent check boxes, so code keeping one choice must
    ''' keep both in step.
    ''' </summary>
    Friend WithEvents opt결혼_기혼 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents opt결혼_미혼 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txt_age As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txt_Sex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_yuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txt_suName As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx27 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' These six buttons are the form's action commands. Their behaviour lives only in handlers
    ''' bound through WithEvents.
    ''' </summary>
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The grid and its first sheet are separate fields, so cell code can use the sheet directly
    ''' without going through the control's sheet collection.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' The Boolean flag defaults to False until code in the class sets it.
    ''' </summary>
    Private loadChk As Boolean
    ''' <summary>
    ''' The controller's type shares its namespace with the interface this form implements.
    ''' </summary>
    Private cont As Controller.입퇴원간호기록지.IbteController
    Private NursingRecordData As Nsrec
    Private _IbTe As Model.입퇴원간호기록지.IbteModel
    Private _mUsrR As cspVarSetup.clsVarSetup.userRecord
End Class
