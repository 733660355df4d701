' Designer-side half of the partial form class: it declares the form's controls as WithEvents
' fields so handlers elsewhere in the class can attach with Handles, and holds a few state fields.
' Spread sheets sit under one FpSpread control, next to a tab strip of matching tab items. Dispose
' releases the designer's component container before passing cleanup to the base OfficeForm.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports ComPublic.PublicFunction
Imports ComPublic.PublicVariable

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields can be reached from the same assembly, and any Handles clause on
    ''' them rebinds when the field is reassigned.
    ''' </summary>
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents optSuname As RadioButton
    Friend WithEvents optChart As RadioButton
    Friend WithEvents optBD As RadioButton
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBarcode As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnReprint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Panel3 As Panel
    Friend WithEvents optNo As RadioButton
    Friend WithEvents optOK As RadioButton
    Friend WithEvents optAll As RadioButton
    Friend WithEvents lblYmd As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents cmbYongbup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblYongbup As Label
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label3 As Label
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label2 As Label
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label1 As Label
    Friend WithEvents cmbBD2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents stabList As DevComponents.DotNetBar.TabStrip
    Friend WithEvents tabi수액 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabi투약 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabi주사 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' One spread control holds several SheetView fields; the sheets declared below are its
    ''' candidate sheets.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_수액 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_투약 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_주사 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabi첩약 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' Spin editor holding a numeric count; any read of it should expect a Decimal Value.
    ''' </summary>
    Friend WithEvents sePrintMaesu As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents Label5 As Label
    Friend WithEvents tabi약카드 As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabi표지 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents spnlGubun As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents Label7 As Label
    Friend WithEvents cmbMok As DevExpress.XtraEditors.ComboBoxEdit

    ''' <summary>
    ''' Public fields, so callers can assign them on the instance before showing the form.
    ''' </summary>
    Public VisitKind As String
    Public CurrentUser As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Private state with no initializer: the strings start as Nothing and FormLoadChk starts as
    ''' False until code assigns them.
    ''' </summary>
    Private ToyakLocal As String
    Private ToyakMethod As String
    Private FormLoadChk As Boolean

    ''' <summary>
    ''' Image and cell-type fields start as Nothing, so code must create them before applying them
    ''' to spread cells.
    ''' </summary>
    Private CheckImage As Image
    Private ChkCell As CheckBoxCellType
    Private imgCell As ImageCellType

    'Form은 Dispose를 재정의하여 구성 요구 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Dispose runs even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call; the finalizer path
            ' passes False and skips managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
