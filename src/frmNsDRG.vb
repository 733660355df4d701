' Shows stored nsdrg records for one patient chart as ticks in two grids, four option buttons and
' a remarks box, plus a code label taken from the patient's latest bsh row. Pressing Enter in the
' chart box looks the input up in wj. One match fills the box and loads the label; no match or
' several open the external search dialog. DataLoad trims the chart to a padded number and passes
' it to nsDrgLoad, which clears every control before refilling it. mUsrR must be set before any
' load, because nsDrgLoad reads its permission field.
Imports System.Windows.Forms
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar.Controls

Public Class frmNsDRG
    ''' <summary>
    ''' nsDrgLoad reads aSelect and Name from this record; loading only proceeds when aSelect trims
    ''' to "1".
    ''' </summary>
    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        ' Initializations after the InitializeComponent() call.
        txtChartEvent_Set(txtChart)
    End Sub

    Friend Sub FirstLoad(ByVal Chart As String)
        txtChart.Text = Chart
        ' Fakes an Enter key so the chart goes through the same validation as typed input; while
        ' the form is hidden the data reload is skipped and left to Shown/Activated.
        txtChart_KeyDown(txtChart, New System.Windows.Forms.KeyEventArgs(Keys.Enter))
    End Sub
    Private Sub Clear()
        With sprD.Sheets(0)
            ' Resets rows 0–9, columns 1–6; column 0 is left as it is.
            For i As Integer = 0 To 9
                For j As Integer = 1 To 6
                    .Cells(i, j).Value = False
                Next
            Next
        End With
        optE1_0.Checked = False
        optE1_1.Checked = False
        optE2_0.Checked = False
        optE2_1.Checked = False

        With sprG2.Sheets(0)
            For i As Integer = 0 To 2
                For j As Integer = 1 To 3
                    .Cells(i, j).Value = False
                Next
            Next
        End With
        txtBigo.Text = ""
    End Sub

    Private Sub nsDrgLoad(ByVal nsAuto As Double, ByVal Chart As String, ByVal Ymd As String)
        Dim RdoData As DataTable = Nothing
        Dim Sql As String
        Call Clear()

        ' Runs after Clear, so a user without rights is left with emptied controls.
        If Trim(mUsrR.aSelect) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                     "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' DataLoad passes "" for non-numeric input, which leaves the form cleared.
        If Chart = "" Then Exit Sub

        Sql = " SELECT * FROM nsdrg"
        Sql = Sql & " WHERE nsd_nsauto = " & nsAuto & " "
        Sql = Sql & " AND nsd_chart = '" & Chart & "' "
        Sql = Sql & " AND nsd_ymd = '" & Ymd & "' "
        ' Rows flagged in nsd_dc are skipped, and ordering by nsd_auto makes later rows overwrite
        ' earlier ones for the same cell or remarks.
        Sql = Sql & " AND nsd_dc <> '1' "
        Sql = Sql & " ORDER BY nsd_auto "
        RdoData = My_SELECT(myCon, Sql, WSREC.DBDir)
        If RdoData.Rows.Count > 0 Then
            For Each R As DataRow In RdoData.Rows
                Dim nsCode As String = Trim(R("nsd_code") & "")
                Dim nsValue As String = Trim(R("nsd_value") & "")
                Dim nsChk As String = Trim(R("nsd_chk") & "")
                Dim Tmp As String = Replace(nsCode, "-", "")

                ' For code "D-03" with value "2", Tmp is "D03", so the row is 2 and the column is
                ' 1; non-numeric parts give -1, which the guards below skip.
                Dim nsRow As Integer = Val(Mid(Tmp, 2, 2)) - 1
                Dim nsCol As Integer = Val(nsValue) - 1
                Select Case Strings.Left(nsCode, 1)
                    Case "D"
                        With sprD.Sheets(0)
                            If nsRow >= 0 And nsCol >= 0 Then .Cells(nsRow, nsCol).Value = IIf(nsChk = "1", True, False)
                        End With

                    Case "E"
                        ' The second character of Tmp picks the group and the third picks the
                        ' option, so "E-12" checks optE1_1; options are only set, since Clear
                        ' already unchecked them.
                        Select Case Mid(Tmp, 2, 1)
                            Case "1"
                                Select Case Mid(Tmp, 3, 1)
                                    Case "1"
                                        optE1_0.Checked = True
                                    Case "2"
                                        optE1_1.Checked = True
                                End Select
                            Case "2"
                                Select Case Mid(Tmp, 3, 1)
                                    Case "1"
                                        optE2_0.Checked = True
                                    Case "2"
                                        optE2_1.Checked = True
                                End Select
                        End Select
                    Case "G"

                        With sprG2.Sheets(0)
                            If nsRow >= 0 And nsCol >= 0 Then .Cells(nsRow, nsCol).Value = IIf(nsChk = "1", True, False)
                        End With

                    Case "M"
                        ' With several M rows, the last one by nsd_auto wins.
                        txtBigo.Text = nsValue
                End Select
            Next
        End If
        RdoData = Nothing
    End Sub

    ''' <summary>
    ''' This loads when the window first shows (a window manager may not activate it) and reloads
    ''' every time the form gains focus, so on-screen edits are replaced by the stored values.
    ''' </summary>
    Private Sub frmNsDRG_Activated(sender As Object, e As EventArgs) Handles Me.Activated, Me.Shown
        Call DataLoad()
    End Sub

    Private Sub btnSeach_Click(sender As Object, e As EventArgs) Handles btnSeach.Click
        Call DataLoad()
    End Sub
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
    Private Sub DataLoad()
        Dim Chart As String
        ' After validation the text reads like "00001234 (name)", so the first 8 characters hold
        ' the chart; "123" is reformatted to "00000123".
        Chart = Strings.Left(txtChart.Text, 8)
        If IsNumeric(Chart) Then Chart = Format(Val(Chart), "00000000") Else Chart = ""
        nsDrgLoad(0, Chart, "99991231")
    End Sub
    Friend Sub txtChartEvent_Set(txtChart As TextBoxX)
        ' Handlers go on the box passed in, which the constructor makes txtChart.
        AddHandler txtChart.ButtonCustomClick, AddressOf txtChart_ButtonCustomClick
        AddHandler txtChart.ButtonCustom2Click, AddressOf txtChart_ButtonCustom2Click
        AddHandler txtChart.KeyDown, AddressOf txtChart_KeyDown

    End Sub
    Private Sub txtChart_ButtonCustomClick(ByVal sender As Object, ByVal e As System.EventArgs)
        sender.Text = ""
    End Sub
    Private Sub InjukSearchShow(ByVal sender As Object, Optional Value As String = "")
        Dim oFn As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim Chart As String
        Dim NameKor As String
        ' The result is read from Value after the call: characters 1–8 are the chart and from 11
        ' on the name. Unlike the Enter path, this does not call DataLoad.
        Call oFn.InjukSearch(WSREC, myCon, "통합", Value)
        '//환자 검색결과 리턴
        Chart = Mid(Value, 1, 8)
        If Trim(Chart) <> "" Then
            NameKor = Mid(Value, 11)
            sender.Text = Chart & " (" & NameKor & ")"
            Call BshLoad(Chart)
        End If
    End Sub

    Private Sub txtChart_ButtonCustom2Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Call InjukSearchShow(sender)
    End Sub

    Private Sub txtChart_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        '//차트번호 입력후 VALIDATING
        Dim Chart As String
        Dim RdoData As DataTable = Nothing
        Dim Sql As String
        If e.KeyCode = Keys.Enter Then
            ' Numeric input is matched as a zero-padded chart, and anything else is matched as an
            ' escaped patient name.
            Chart = Trim(Strings.Left(sender.Text, 8))
            Sql = " SELECT wj_chart, wj_suname FROM wj"
            If IsNumeric(Chart) Then
                Chart = Format(Val(Chart), "00000000")
                Sql = Sql & " WHERE wj_chart = '" & Chart & "' "
            Else
                Sql = Sql & " WHERE wj_suname = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
            End If
            RdoData = My_SELECT(myCon, Sql, WSREC.DBDir)
            Select Case RdoData.Rows.Count
                Case 0
                    Call InjukSearchShow(sender)
                Case 1
                    sender.Text = Trim(RdoData.Rows(0)("wj_chart")) & " (" & Trim(RdoData.Rows(0)("wj_suname")) & ")"
                    Call BshLoad(Trim(RdoData.Rows(0)("wj_chart")))
                    ' Skipped while hidden, as during FirstLoad; the Shown event loads the data
                    ' then.
                    If Me.Visible Then Call DataLoad()
                Case Else
                    Call InjukSearchShow(sender)
            End Select
        End If
    End Sub

    Private Sub BshLoad(Chart As String)
        Dim RdoData As DataTable = Nothing
        Dim Sql As String
        Dim bscode As String

        ' Cleared first, so a chart with no bsh rows shows an empty label.
        lblBscode.Text = ""
        Sql = " SELECT bsh_bscode FROM bsh WHERE bsh_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' ORDER BY bsh_ymd DESC "

        RdoData = My_SELECT(myCon, Sql, WSREC.DBDir)
        If RdoData.Rows.Count > 0 Then
            bscode = Trim(RdoData.Rows(0)("bsh_bscode") & "")
            ' For example, "ABC123456" becomes "ABC/1234/56", taken from the newest bsh_ymd row.
            lblBscode.Text = Strings.Left(bscode, 3) & "/" & Mid(bscode, 4, 4) & "/" & Mid(bscode, 8, 2)
        End If
        RdoData = Nothing

    End Sub
End Class
