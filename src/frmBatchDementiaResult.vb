' Holds the designer-side half of a DotNetBar OfficeForm: its controls as fields, a few state
' fields, disposal and the constructor. The constructor runs InitializeComponent, which builds the
' controls held in these fields. Dispose releases the designer's component container and then the
' base form's resources.
Imports ComPublic.clsRecord
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if releasing the component container throws.
        Try
            ' Components are released only on explicit disposal, not when disposing is False;
            ' components is Nothing when the designer registered no components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in every case, so the form's own handle and controls are always passed to the
            ' base class for cleanup.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls with Handles clauses, and Friend
    ''' lets other code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_group As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents rb_sort3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents tab_Main As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Tab_ItemResult As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Tab_ItemList As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' Each FpSpread grid is paired with the SheetView field named after it.
    ''' </summary>
    Friend WithEvents spr_Result As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Result_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_List As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_List_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents dt_eYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    ''' <summary>
    ''' Standard print and save-file dialogs kept as fields, so their settings persist between uses
    ''' while the form is open.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_saup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lab_saup As DevComponents.DotNetBar.LabelX
    Friend WithEvents rb_Weibgu1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_Weibgu2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents List As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_ResultDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents chkNotTewon As DevComponents.DotNetBar.Controls.CheckBoxX

    ''' <summary>
    ''' Created with New when the form is constructed, so the field never starts as Nothing.
    ''' </summary>
    Public _currentUser As New cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Public with defaults (False and an empty string), so a caller can change them after New and
    ''' before showing the form.
    ''' </summary>
    Public Hanbang As Boolean = False
    Public DBNAME As String = ""

    ''' <summary>
    ''' Private state starts as an empty string and True.
    ''' </summary>
    Dim Cell_Temp As String = ""
    Dim OpenFlag As Boolean = True
    Public CalYmd As String = ""

    ''' <summary>
    ''' In VB, field initializers run before the constructor body, so these fields already hold
    ''' their defaults when InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
