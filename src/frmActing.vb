' A ward-level search form for acting and medication/injection records; its filters come from a
' chart number, a date or date range, a ward and sub-ward, order-type boxes and a drug class. The
' caller sets mUsrR, Hanbang and Saup, then calls FirstSetting to set the title and order types
' and show the form. Load fills the combos, restores saved settings and then sets FormLoadChk,
' which gates the ward handlers. The helper functions build the order-type condition, the
' drug-class subquery and the discharge-medication codes read from the monthly jy tables.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Base disposal sits in Finally, so it runs even if disposing the designer components
        ' throws.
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

    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord
    Friend Hanbang As Boolean
    Friend Saup As String

    Private sizeCtr As SizeController
    Private FormLoadChk As Boolean
    Private SearchCancel As Boolean

    ''' <summary>
    ''' Holds the search state; FirstSetting presets its hStr when the form opens as the
    ''' medication/injection record.
    ''' </summary>
    Private sR As SearchRecord
    Private fb As Integer

    Private ReadOnly Property DBName As String
        Get
            ' The database name is the clinic-type directory chosen by Hanbang, with Saup
            ' appended.
            Return IIf(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup
        End Get
    End Property

    Public Sub New(calYmd As String)
        InitializeComponent()
        txtChartEvent_Setting(txtChart)

        ' An eight-digit yyyyMMdd string is reformatted with dashes before the date test. An empty
        ' or non-numeric value gives Val 0, which formats as "0000-00-00"; that is not a date, so
        ' the range falls back to today.
        Dim d As Date = If(IsDate(Format(Val(calYmd), "0000-00-00")), CDate(Format(Val(calYmd), "0000-00-00")), Date.Today)
        dtiSymd.Value = d
        dtiEymd.Value = d
    End Sub

    ''' <summary>
    ''' toyakJusa opens the screen as the medication/injection record: types 1 and 2, and the
    ''' same two when "전체" is ticked.
    ''' </summary>
    Friend Sub FirstSetting(chart As String, toyakJusa As Boolean)
        If Trim(chart) <> "" Then
            txtChart.Text = Trim(chart)
            txtChart.Tag = Trim(chart)
        End If

        If toyakJusa Then
            Me.Text = "병동별 투약주사기록 [" & mUsrR.ID & "-" & mUsrR.Name & "]"
            chkType0.Checked = False
            chkType1.Checked = True
            chkType2.Checked = True
            ' The same text Get_hStr gives when only types 1 and 2 are ticked.
            sR.hStr = "( jy_hcode = '03' AND jy_wecode <> '' ) OR ( jy_hcode = '04' AND jy_wecode <> '' )"
        Else
            Me.Text = "병동별 Acting [" & mUsrR.ID & "-" & mUsrR.Name & "]"
        End If

        ' Only types 0 to 2 stay visible, so ticking a hidden box cannot add a clause here.
        If Hanbang Then
            chkType2.Text = "시술"
            chkType3.Visible = False
            chkType4.Visible = False
            chkType5.Visible = False
            chkType6.Visible = False
        End If

        Show()
    End Sub

    Private Sub frmActing_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboSet_Ward(cmbWard, True)
        ' A user whose Bu is "11" and who has a positive Jinchal is locked to that ward.
        If Trim(mUsrR.Bu) = "11" AndAlso Val(mUsrR.Jinchal) > 0 Then
            csCombo.SelectedValue(cmbWard) = Trim(mUsrR.Jinchal)
            cmbWard.Enabled = False
        End If
        ' FormLoadChk is still False here, so filling the combos cannot start the ward handler.
        ComboSet_baseSub(cmbWard2, csCombo.SelectedValue(cmbWard))

        ComboSet_Group(cmbGroup)
        ComboSet_Doctor(cmbJinchal, Format(dtiSymd.Value, "yyyyMMdd"), True, False, Hanbang)

        cmbHyang.Items.Clear()
        csCombo.ItemsAdd(cmbHyang, "전체", "")
        csCombo.ItemsAdd(cmbHyang, "마약", "1")
        csCombo.ItemsAdd(cmbHyang, "향정", "2")
        cmbHyang.SelectedIndex = 0

        SetSearchToosuk(cmbSearchGubun, lbToosuk)

        mySettingLoad()

        sizeCtr = New SizeController(Me)
        sizeCtr.Load()

        ' Set last so that selection changes raised while the combos were filled were ignored.
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Refreshes the ward list on focus and keeps the chosen ward, so the sub-ward and rooms reset
    ''' only when the ward is gone.
    ''' </summary>
    Private Sub cmbWard_Enter(sender As Object, e As EventArgs) Handles cmbWard.Enter
        If FormLoadChk = False Then Exit Sub
        Dim station As String = csCombo.SelectedValue(cmbWard)
        FormLoadChk = False
        ComboSet_Ward(cmbWard, True)
        csCombo.SelectedValue(cmbWard) = station
        ' A ward no longer in the refreshed list falls back to the first entry.
        If cmbWard.SelectedIndex < 0 Then cmbWard.SelectedIndex = 0
        FormLoadChk = True
        If csCombo.SelectedValue(cmbWard) <> station Then cmbWard_SelectedIndexChanged(cmbWard, e)
    End Sub

    Private Sub cmbWard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWard.SelectedIndexChanged, cmbWard2.SelectedIndexChanged
        If FormLoadChk = False Then Exit Sub
        If sender Is cmbWard Then
            cmbWard2.Text = ""
            ComboSet_baseSub(cmbWard2, csCombo.SelectedValue(cmbWard))
        End If
        ' Any ward or sub-ward change empties both room-range combos.
        cmbSil_s.Items.Clear()
        cmbSil_e.Items.Clear()
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        ' Text and Tag are kept together; FirstSetting also sets both to the trimmed chart number.
        txtChart.Text = ""
        txtChart.Tag = ""
    End Sub

    Private Function Get_hStr() As String
        Dim aList As New List(Of String)
        If chkType1.Checked Then aList.Add("( jy_hcode = '03' AND jy_wecode <> '' )")
        If chkType2.Checked Then aList.Add("( jy_hcode = '04' AND jy_wecode <> '' )")
        If chkType3.Checked Then aList.Add("( jy_hcode = '08' )")
        If chkType4.Checked Then aList.Add("( jy_hcode = '09' )")
        If chkType5.Checked Then aList.Add("( jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' )")
        If chkType6.Checked Then aList.Add("( jy_hcode = '06' )")
        ' With no box ticked, Join of an empty array returns "", so no order-type condition is
        ' produced.
        Return Join(aList.ToArray(), " OR ")
    End Function

    ''' <summary>
    ''' The drug-class filter for jy_yscode IN (...): ys_yakgu 1 = narcotic, 2 = psychotropic (the
    ''' choices of cmbHyang). The caller splices the text into its query, so the class is a literal.
    ''' </summary>
    Private Function GetHyangSql() As String
        Dim yakgu As String = csCombo.SelectedValue(cmbHyang)
        Dim ysTable As String = WSREC.DBDir & "." & If(Hanbang, "hys", "ys")
        Select Case yakgu
            Case "1" : Return "SELECT ys_code FROM " & ysTable & " WHERE ys_yakgu = '1'"
            Case "2" : Return "SELECT ys_code FROM " & ysTable & " WHERE ys_yakgu = '2'"
        End Select
        ' Any other value, including the "" of "전체", returns "" and applies no drug-class filter.
        Return ""
    End Function

    ''' <summary>
    ''' Codes of the discharge-medication orders (jy_tewonyak '1') in the search period, which
    ''' ListLoad gives as one dose. Empty unless discharge medication is searched.
    ''' </summary>
    Private Function GetYfList() As List(Of String)
        Dim codes As New List(Of String)
        If chkTewonYak.Checked = False Then Return codes

        Dim sYmd As String = Format(dtiSymd.Value, "yyyyMMdd")
        ' Without the period button pressed, the search covers only the start day.
        Dim eYmd As String = If(chk기간.Checked, Format(dtiEymd.Value, "yyyyMMdd"), sYmd)
        Dim d As Date = dtiSymd.Value
        ' Both sides are fixed-width yyyyMM strings, so comparing them as strings follows calendar
        ' order. For example, a start and end two months apart visit three tables. AddMonths may
        ' clamp the day of the month, but the month still moves forward.
        Do While Format(d, "yyyyMM") <= Strings.Left(eYmd, 6)
            Dim tbl As String = "jy" & Format(d, "yyyyMM")
            ' Months that have no table are skipped instead of raising a query error.
            If TableExists(DBName, tbl) Then
                Dim dt As DataTable = My_SELECT(myCon, "SELECT DISTINCT jy_yscode FROM " & tbl &
                    " WHERE jy_saup = @Saup AND jy_ymd >= @sYmd AND jy_ymd <= @eYmd" &
                    " AND jy_tewonyak = '1' AND jy_yscode <> '' AND jy_dc <> '1'", DBName, New With {.Saup = Saup & "", sYmd, eYmd})
                For Each r As DataRow In dt.Rows
                    ' Codes are trimmed and kept once across all months, in order of first
                    ' appearance.
                    If Not codes.Contains(Trim(r(0) & "")) Then codes.Add(Trim(r(0) & ""))
                Next
            End If
            d = d.AddMonths(1)
        Loop
        Return codes
    End Function

End Class
