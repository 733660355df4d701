' Partial, designer-generated part of a DotNetBar Office-style form: it declares the form's
' component container, its menu buttons, time combo box and label, plus public and private fields,
' and disposes the components when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuAct As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuActcancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuRefuse As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbTime As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Public fields start as False or an empty string, so any the caller never sets keep those
    ''' defaults.
    ''' </summary>
    Public CurrentUser As cspVarSetup.clsVarSetup.userRecord
    Public ToyakRecord As Boolean = False
    Public Cell_Temp As String = ""
    Public Hanbang As Boolean = False

    ''' <summary>
    ''' These private fields also start empty rather than Nothing.
    ''' </summary>
    Dim Ymd As String = ""
    Dim DBNAME As String = ""
    Dim brTbl As String = ""
    Dim ktTbl As String = ""
    Dim MedicalDataTable As String = ""
    Dim mdlogTbl As String = ""
    Dim FormLoad As Boolean = False
    Dim ActinCh As Boolean = False

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent creates them, so nothing may
    ''' touch them before that call.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs the base Dispose even if disposing the components throws.
        Try
            ' Managed components are released only on explicit disposal and only if the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
