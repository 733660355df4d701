' Declares the designer half of a form: three buttons, one toolbar button item, six checkboxes
' grouped in a stack panel, a combo box and labels, plus public and private state fields. The
' constructor builds the controls, and Dispose frees the component container before the base form.
Imports FarPoint.Win.Spread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnPickup2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn1Month As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn7Day As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn1Day As DevComponents.DotNetBar.ButtonX
    Friend WithEvents stPnlPState As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkPState1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkPState6 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents com_Code As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Created at field initialisation, so it is never Nothing after construction.
    ''' </summary>
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord = New cspVarSetup.clsVarSetup.userRecord()
    Public Pickt As Boolean = False
    Public Hanbang As Boolean = False
    Dim DBNAME As String = "" '->디비접속명
    Dim brTbl As String = "" '-> 예약테이블명
    Dim ktTbl As String = "" '->원본테이블명
    Dim PULTBL As String '- > 오더 리스트 테이블 선언 2018-01-07
    Dim PUTBL As String '- > 오더 테이블 선언 2018-01-07

    Dim OdrSetting As String ''2018-06-21
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Dim FormLoad As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first: until then every WithEvents control field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, not from the finalizer
            ' path where disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
