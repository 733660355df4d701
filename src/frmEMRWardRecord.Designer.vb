<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEMRWardRecord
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ButtonItem9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem12 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem13 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem14 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ControlContainerItem4 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mBatch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCode As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mStatistics As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mBatch_ns As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mBatch_Injuk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mBatch_Vital As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_mBatch_Search As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents TabP_Medication As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_Medication As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_NurseRecord As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Tab_NurseRecord As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_IOSheet As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_IOSheet As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_HTreatment As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_HTreatment As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_HMedication As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_HMedication As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_TPR As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_TPR As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_Treatment As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_Treatment As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TabP_Vital As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents tab_Vital As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents pnlNurseCode As DevComponents.DotNetBar.PanelEx
    Friend WithEvents swbNurseCode As DevComponents.DotNetBar.Controls.SwitchButton
    Friend WithEvents ExpandableSplitter1 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents stab_Ns As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents pnlNurseRecord As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stabiNs As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents pnlNsDRG As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnCC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnNsDRG As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnl_insulin As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents stabi_insulin As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents lblNurseCode As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExpandableSplitter2 As DevComponents.DotNetBar.ExpandableSplitter
    Friend WithEvents btnDispSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDispReset As DevComponents.DotNetBar.ButtonItem
End Class
