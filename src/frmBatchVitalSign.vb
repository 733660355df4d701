' Declares the designer-managed part of a partial form class derived from DotNetBar's OfficeForm.
' It frees the designer's component container when the form is disposed, declares each control as
' a WithEvents field, and holds three form-level variables. The controls include combo boxes, date
' inputs, check boxes, buttons, labels, a spreadsheet control with two sheet views, a context
' menu, and a flyout with a panel and slider. Because the class is Partial, its other declarations
' compile into this same type and use these fields directly.
Imports cspVarSetup.clsVarSetup
Imports cspModCommon.clsComFunc
Imports FarPoint.Win.Spread
Imports ComPublic.clsPublic
Imports ComPublic.clsPublic.clssprFunc
Imports ConvenientLib.clsConvenientTools
Imports System.Data.SqlClient
Imports cspCalculateStructure

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs if releasing the components
        ' throws, so the form's own resources are always passed on for cleanup.
        Try
            ' Contained components are released only on an explicit Dispose call (disposing True).
            ' The Nothing check covers the case where the container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same disposing flag is passed on, so the base form makes the same explicit-call
            ' versus finalizer distinction.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these fields. Assigning a different
    ''' control to a field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents com_Nurse As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents com_hTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dt_sYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents rb_sort3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents rb_sort2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents com_bydong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk_VsLastList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents com_group As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents com_jinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents com_bydong2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnListPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtpTime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbcHangSetting As cspControls.ComboCheckList
    Friend WithEvents ctms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 열위치변경 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_조회 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_출력 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FlyoutListHeight As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents pnlListHeight As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents sliderHeight As DevComponents.DotNetBar.Controls.Slider
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btn_mExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNewSave As DevComponents.DotNetBar.ButtonX

#Region "변수선언"
    ''' <summary>
    ''' Temp is public and has no initializer, so it starts as Nothing and any code holding a
    ''' reference to the form can read or replace it.
    ''' </summary>
    Public Temp As String
    ''' <summary>
    ''' mUsrR is public with no initializer, so it keeps its type's default value until some code
    ''' assigns it.
    ''' </summary>
    Public mUsrR As userRecord

    ''' <summary>
    ''' PrintDocSetting has no initializer, so it stays Nothing until assigned, and reading its
    ''' members before then throws a NullReferenceException.
    ''' </summary>
    Private PrintDocSetting As Drawing.Printing.PrinterSettings

#End Region


End Class
