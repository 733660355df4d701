Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure MyBase.Dispose still runs if disposing the component
        ' container throws, so the form's handle and child controls are released either way.
        Try
            ' components is Nothing when no container-owned component was added. When disposing is
            ' False (the finalizer path), managed objects must not be touched, so only the base
            ' cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets Handles clauses in this class bind event handlers, and assigning
    ''' a new control to one of these fields moves those handlers from the old control to the new
    ''' one.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbYsCode As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOnlyAddOrder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOrder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkAllOrder As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents stPnlPState2 As DevExpress.Utils.Layout.StackPanel
    ''' <summary>
    ''' chkPState7 to chkPState10 are declared next to stPnlPState2, and chkPState1 to chkPState6
    ''' follow stPnlPState, making ten state check boxes in two declaration groups.
    ''' </summary>
    Friend WithEvents chkPState7 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState8 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState9 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState10 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents stPnlPState As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkPState1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbSearchGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lbToosuk As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cmbGamRyang As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' These four menu items are declared WithEvents so Handles clauses can react to their Click
    ''' events; declaring them does not add them to any menu.
    ''' </summary>
    Friend WithEvents 전체선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 선택취소ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체선택취소ToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' Declared Friend, so other code in the same assembly can assign it directly, and it stays
    ''' Nothing until some code sets it.
    ''' </summary>
    Friend Saup As String           '사업장 

    Private _patStateManager As PatientStateManager

    ''' <summary>
    ''' Because SearchRecord is a Structure, assigning _searchRecord to another variable copies all
    ''' five fields, so changes made through the copy leave this stored record unchanged.
    ''' </summary>
    Private _searchRecord As SearchRecord

    ''' <summary>
    ''' As a value type, an unassigned SearchRecord already exists with DcPickup False and its four
    ''' String fields Nothing, so code that reads them must allow for Nothing.
    ''' </summary>
    Private Structure SearchRecord
        Public DcPickup As Boolean
        Public Symd As String
        Public Eymd As String
        Public ChkGubun As String
        Public Station As String
    End Structure

    ''' <summary>A dose-reduction row (jyreduce) shown under its order.</summary>
    Private Class jyrData
        ''' <summary>
        ''' jyrData is a class, so rows are shared by reference, and each numeric field starts at 0
        ''' and each String field at Nothing until it is assigned.
        ''' </summary>
        Public jyAuto As Integer
        Public jyCode As String
        Public jyName As String
        ''' <summary>
        ''' The jy and jyo fields come in same-typed pairs (jyIlto and jyoilto, jyHaesu and
        ''' jyoHaesu, jyYongbup and jyoYongbup), so each row carries two separate sets of these
        ''' three values.
        ''' </summary>
        Public jyIlto As Double
        Public jyHaesu As Double
        Public jyYongbup As String
        Public jyoilto As Double
        Public jyoHaesu As Double
        Public jyoYongbup As String
        Public jyYmd As String
        Public jyOrderday As String
        Public bsCode As String
        Public Chart As String
        Public SuName As String
        Public Age As String
        Public Gender As String
        ''' <summary>
        ''' Churi is an Integer that stays 0 when a row is created without setting it.
        ''' </summary>
        Public Churi As Integer
    End Class

End Class
