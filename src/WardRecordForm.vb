' Designer-side part of a DotNetBar office form, declaring four event-bound buttons and two public
' fields that callers can set on the form instance.
Imports cspModCommon
Imports cspModComRecord
Imports FarPoint.Win.Spread
Imports cspModComSpread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class bind to these buttons' events.
    ''' </summary>
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Plain public fields, so any code holding the form can read or overwrite them.
    ''' </summary>
    Public CurrentUser As cspVarSetup.clsVarSetup.userRecord
    Public CalendarDate As String
End Class
