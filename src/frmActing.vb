<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the form holds no designer-added non-visual
            ' components. The disposing check also skips the container when the call comes from a
            ' finalizer, where other managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its window handle and child
            ' controls even if disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents 취소 As ToolStripMenuItem
    Friend WithEvents 시간수정 As ToolStripMenuItem
    Friend WithEvents dtiEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chk기간 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents opt미처리부분 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ctmsSearch As ContextMenuStrip
    Friend WithEvents 기본항목으로설정 As ToolStripMenuItem
    Friend WithEvents cmbSil_e As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbSil_s As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Label5 As Label
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbSearchGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lbToosuk As Label

    ''' <summary>
    ''' These three fields are Friend, not Private, so other code in the same assembly can read or
    ''' assign them.
    ''' </summary>
    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord
    Friend Hanbang As Boolean
    Friend Saup As String

    Private sizeCtr As SizeController
    ''' <summary>
    ''' Both flags start as False until code assigns them.
    ''' </summary>
    Private FormLoadChk As Boolean
    Private SearchCancel As Boolean

    Private sR As SearchRecord

End Class
