' Lists ward nursing records from the ns table for one date and ward, and lets the user mark the
' checked rows as processed or undo that mark. On load, Environment_Setting fills the ward,
' sub-ward, group, doctor and business combos. ListLoad checks view rights, works out the station
' filter and a sort code, and hands them to NursingRecordLoad. NursingRecordLoad queries and fills
' the grid, keeping each record in its row's Tag. Save runs NursingRecordSave through Transaction
' on myCon; it checks rights, signature and certificate, then updates and logs each checked row by
' its auto key and clears the grid.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win.Spread

Public Class frmBatchNsPsy
    ''' <summary>
    ''' Tracks whether the check column is all on; set True after a load because every loaded row
    ''' starts checked, and flipped by each header click.
    ''' </summary>
    Private Allchk As Boolean
    ''' <summary>
    ''' Stays False until Environment_Setting has run, so the ward change handler does not refill
    ''' cmbDong2 while the ward combo is being filled.
    ''' </summary>
    Private FormLoad As Boolean = False
    ''' <summary>
    ''' Optional date from the caller as eight digits, shown by the 0000-00-00 pattern in dashed
    ''' form; empty means today.
    ''' </summary>
    Public CalYmd As String = ""
    ''' <summary>
    ''' Must be set before the form loads, because Environment_Setting reads Bu and Jinchal from it.
    ''' </summary>
    Public WRUsrR As userRecord

    Private Sub frmBatchNsPsy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)

        Call Environment_Setting()

        FormLoad = True
    End Sub

    ''' <summary>
    ''' Order matters: the date is set before the doctor combo, which is filled for that date, and
    ''' the ward is selected before cmbDong2 is filled with that ward's sub-wards.
    ''' </summary>
    Public Sub Environment_Setting()
        If CalYmd <> "" Then
            Me.dtpYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            Me.dtpYmd.Text = System.DateTime.Now
        End If

        Call MCombox_Bsbase(Me.cmbDong)

        ' For users whose Bu is "11", the ward defaults to their Jinchal value and is locked
        ' unless that value is "00"; other users get the first ward.
        If Trim(WRUsrR.Bu) = "11" Then
            Me.cmbDong.SelectedValue = WRUsrR.Jinchal
            If Trim(WRUsrR.Jinchal) <> "00" Then
                Me.cmbDong.Enabled = False
            End If
        Else
            If Me.cmbDong.Items.Count > 0 Then
                Me.cmbDong.SelectedIndex = 0
            End If
        End If

        Call MCombox_Bsbase_sub(Me.cmbDong2, Me.cmbDong.SelectedValue)
        Call groupComboSet(Me.cmbGroup)

        Call MCombox_Doctor(Me.cmbJinchal, Format(Me.dtpYmd.Value, "yyyyMMdd"), False, False, True)
        Call MCombox_Saup(Me.com_saup, Me.lab_saup, False)

    End Sub

    Private Sub Clear()
        Me.sprList.Sheets(0).RowCount = 0
    End Sub

    Public Sub firstSetting()
        ' For Bu "11" users with a SeBu other than "00", the ward combo shows the SeBu code plus
        ' its name and is locked before the first list load.
        If Trim(WRUsrR.Bu) = "11" And Trim(WRUsrR.SeBu) <> "00" Then
            With cmbDong
                .Text = WRUsrR.SeBu & " " & bsBaseNameSeek("1", WRUsrR.SeBu)
                .Enabled = False
            End With
        End If

        ListLoad()

        Me.Text = "병동별 간호기록등록 [" & WRUsrR.ID & "-" & WRUsrR.Name & "]"
        Me.cmbNurse.Text = WRUsrR.Name

        If Trim(WRUsrR.Bu) = "11" Then
            Me.cmbNurse.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The three option boxes are returned in the order of sort codes 0, 1 and 2 used by
    ''' NursingRecordLoad.
    ''' </summary>
    Private Function SortType() As DevComponents.DotNetBar.Controls.CheckBoxX()
        Dim rtn(2) As DevComponents.DotNetBar.Controls.CheckBoxX

        rtn(0) = Me.opt병동
        rtn(1) = Me.opt차트번호
        rtn(2) = Me.opt수진자명

        Return rtn
    End Function

    Private Function ListLoad() As Boolean
        ' View right is granted only when aSelect is "1"; otherwise the grid is left untouched.
        If Trim(WRUsrR.aSelect) <> "1" Then
            Msg(WRUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim pYmd As String = Format(Me.dtpYmd.Value, "yyyyMMdd")
        Dim pDong As String = Me.cmbDong.SelectedValue
        Dim pDong2 As String
        Dim stationSql As String = ""
        Dim pGroup As String
        Dim sortKind As String
        Dim pNurse As String

        ' A sub-ward of "00" means the whole ward. A ward value below 1 leaves stationSql empty,
        ' so no station filter applies. Otherwise stationSeek builds the IN list, and a specific
        ' sub-ward value is used directly as that list.
        If Me.cmbDong2.SelectedValue = "00" Then
            If Val(pDong) < 1 Then
                pDong = "00"
            Else
                stationSql = stationSeek(pDong)
            End If
        Else
            stationSql = Me.cmbDong2.SelectedValue
        End If

        ' pDong2 carries the sort code: 1 for chart, 2 for patient name, and 0 (ward then chart)
        ' when neither is checked.
        pDong2 = 0
        If Me.opt차트번호.CheckState = CheckState.Checked Then
            pDong2 = 1
        ElseIf Me.opt수진자명.CheckState = CheckState.Checked Then
            pDong2 = 2
        End If

        If Trim(Me.cmbJinchal.SelectedValue) <> "" Then
        End If
        If Trim(Trim(Mid(Me.cmbGroup.Text, 21))) <> "" Then
        End If

        ' Buttons stay disabled while loading, because DoEvents in the fill loop would otherwise
        ' let search, save or cancel run mid-load.
        ButtonEnabled(False)

        Call NursingRecordLoad(pYmd, pDong, pDong2, stationSql)

        ButtonEnabled(True)

        Return True
    End Function

    Private Sub ButtonEnabled(TF As Boolean)
        Me.btnSearch.Enabled = TF
        Me.btnSave.Enabled = TF
        Me.btnCancel.Enabled = TF
    End Sub

    Private Sub NursingRecordLoad(Ymd As String, bDong As String, sortKind As String, Optional stationSql As String = "")
        Dim SQL As String
        Dim dTable As DataTable
        Dim nsR As modEMRWardRecord.NursingRecord
        Dim wkNurse As String = ""

        Me.sprList.Sheets(0).RowCount = 0

        ' The caption chosen here decides what NursingRecordSave does. "처리취소" in red undoes
        ' processing and "저장" in blue marks rows processed, so the text must match the check
        ' there.
        If opt처리.Checked Then
            btnSave.Text = "처리취소"
            btnSave.ForeColor = Color.Red
        Else
            btnSave.Text = "저장"
            btnSave.ForeColor = Color.Blue
        End If

        ' The nurse name is the item text after the first comma, with its last character dropped.
        ' For example, "[01, ABC]" gives "ABC]" and then "ABC". With no comma, IndexOf returns -1
        ' and the whole text is used.
        If Me.cmbNurse.SelectedValue <> "" Then
            Dim wk As String = Me.cmbNurse.SelectedItem.ToString
            wkNurse = wk.Substring(wk.IndexOf(",") + 1).Trim
            wkNurse = wkNurse.Substring(0, wkNurse.Length - 1).Trim
        End If

        ' Keeps rows for the date with a non-empty ns_etc2 and an ns_etc3 of "1" or "0" by the
        ' processed option. A station filter, when present, matches the first three characters of
        ' ns_bscode. Rows with ns_dc "1" are excluded.
        SQL = " SELECT * FROM ns "
        SQL = SQL & " WHERE ns_ymd = '" & Ymd & "' "
        SQL = SQL & " AND ns_etc2 <> '' "
        SQL = SQL & " AND ns_etc3 = '" & If(opt처리.Checked, "1", "0") & "' "
        If Trim(stationSql) <> "" Then SQL = SQL & " AND LEFT(ns_bscode, 3) IN ( " & stationSql & " ) "
        SQL = SQL & " AND ns_dc <> '1' "

        ' "없음" means no sender filter; any other name is escaped before it is matched against
        ' ns_etc4.
        If Me.cmbNurse.SelectedValue <> "" AndAlso Me.cmbNurse.SelectedValue <> "없음" Then
            SQL = SQL & String.Format(" AND ns_etc4 = '{0}' ", MySql.Data.MySqlClient.MySqlHelper.EscapeString(wkNurse))
        End If

        ' sortKind is a String compared with Integer cases, so VB converts it; an unmatched value
        ' leaves the query unordered.
        Select Case sortKind
            Case 0
                SQL = SQL & " ORDER BY ns_bscode ASC, ns_chart ASC "
            Case 1
                SQL = SQL & " ORDER BY ns_chart ASC, ns_ibymd ASC "
            Case 2
                SQL = SQL & " ORDER BY ns_suname ASC, ns_chart ASC, ns_ibymd ASC "
        End Select

        dTable = My_SELECT(myCon, SQL, "")

        ' An empty result leaves the grid at zero rows and Allchk unchanged.
        If dTable.Rows.Count = 0 Then
            dTable = Nothing

            Exit Sub
        End If

        Dim idx As Integer = 0
        With Me.sprList.Sheets(0)
            .RowCount = dTable.Rows.Count

            For Each r As DataRow In dTable.Rows
                System.Windows.Forms.Application.DoEvents()

                nsR = nsReadFromRs(r)

                ' Every loaded row starts checked, which is why Allchk is set True after the loop.
                .Cells(idx, .Columns("c").Index).Value = True

                .Cells(idx, .Columns("병실").Index).Value = Bstrim(nsR.bsCode, 1)
                .Cells(idx, .Columns("차트번호").Index).Value = nsR.Chart
                .Cells(idx, .Columns("수진자").Index).Value = nsR.Suname
                .Cells(idx, .Columns("성/나이").Index).Value = nsR.Sex & "/" & nsR.Age
                ' The time is read as a number and shown as hh:mm, so "930" becomes "09:30".
                .Cells(idx, .Columns("시간").Index).Value = Format(Val(nsR.Time), "00:00")
                .Cells(idx, .Columns("간호문제").Index).Value = nsR.Neyong1
                .Cells(idx, .Columns("간호활동").Index).Value = nsR.Neyong2
                .Cells(idx, .Columns("전송자").Index).Value = nsR.Etc4
                .Cells(idx, .Columns("auto").Index).Value = nsR.Auto
                .Cells(idx, .Columns("psauto").Index).Value = nsR.Etc2

                ' The record kept in Tag is where NursingRecordSave gets the auto key it updates
                ' by.
                .Rows(idx).Tag = nsR

                ' Rows get 10% more than their preferred height so wrapped text is not cut off.
                .Rows(idx).Height = .GetPreferredRowHeight(idx) * 1.1
                idx += 1
            Next
        End With
        Allchk = True

        dTable = Nothing
    End Sub

    ''' <summary>
    ''' The nurse list is rebuilt on each entry for the currently selected date.
    ''' </summary>
    Private Sub cmbNurse_Enter(sender As Object, e As EventArgs) Handles cmbNurse.Enter

        Dim pYmd As String = Format(Me.dtpYmd.Value, "yyyyMMdd")

        Call NurseComboSet(Me.cmbNurse, pYmd, WRUsrR)

    End Sub

    Private Sub NursingRecordSave()
        Dim SQL As String
        Dim idx As Integer
        Dim emsign As String = ""
        Dim nsR As modEMRWardRecord.NursingRecord
        Dim nurse As String
        Dim WYmd As String

        Dim isProctoring As Boolean

        ' The save direction comes from the button caption that NursingRecordLoad set.
        isProctoring = btnSave.Text = "처리취소"

        With Me.sprList.Sheets(0)
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub
        End With

        If Trim(WRUsrR.aInsert) <> "1" Then
            MsgBox(WRUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        nurse = Trim(Me.cmbNurse.Text)
        ' A nurse name is required only when marking processed, because undoing does not write
        ' ns_nurse.
        If Not isProctoring AndAlso Trim(nurse) = "" Then
            MsgBox("담당간호사를 입력하세요.!!")
            Me.cmbNurse.Focus()
            Exit Sub
        End If

        WYmd = Format(Me.dtpYmd.Value, "yyyyMMdd")

        ' When Setup240 is "Y", the yearly emrsign table is ensured first. Then sign mode 1 asks
        ' for a certificate signature, and mode 2 uses the sign file and needs a non-zero
        ' EMRSignAuto.
        If UCase(WSREC.Setup240) = "Y" Then
            '---------------------------------------------------------------
            '간호기록을 사용하는 경우 처리구분 ( emrsign )
            '---------------------------------------------------------------
            esTable = "emrsign" & Mid(WYmd, 1, 4)
            Call cspModCommon.modCommon.TableCreate(myCon, "emrsign", WSREC.DBDir, esTable)

            Select Case EMRSIGN
                Case 1
                    '인증서사인을 사용
                    If EMRSignRequest(WRUsrR, emsign, "간호기록지", WYmd, PJINCHAL, EMRSignAuto, EMRDocSignAuto) = False Then
                        Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                Case 2
                    emsign = EMRSignFile

                    If Val(EMRSignAuto) = 0 Then
                        Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
            End Select
        End If

        ' Certificate type 1 tries a login when not yet logged in; type 2 only accepts an existing
        ' login.
        Select Case certR.certIndex
            Case 1
                'UnisignCert
                If Not certR.certYes Then
                    certR.certYes = EMRCertLogin(False, True)
                    If Not certR.certYes Then
                        Msg("인증서 로그인을 하지 않으면 저장 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If
            Case 2
                'CrossCert
                If Not certR.certYes Then
                    Msg("인증서 로그인을 하지 않으면 저장 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
        End Select

        With Me.sprList.Sheets(0)
            For idx = 0 To Me.sprList.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' A row goes on to the key checks when its check cell is not False.
                If Not .Cells(idx, .Columns("c").Index).Value = False Then
                    nsR = If(.Rows(idx).Tag Is Nothing, New modEMRWardRecord.NursingRecord, .Rows(idx).Tag)

                    If Trim(.Cells(idx, .Columns("차트번호").Index).Value) <> "" Then
                        ' Only records with a numeric, non-zero auto key are updated; rows without
                        ' a stored record fall back to a new one and are skipped here.
                        If Not (Not IsNumeric(nsR.Auto) Or nsR.Auto = 0) Then
                            ' Undoing only resets ns_etc3 to "0". Processing sets it to "1" and
                            ' stamps the nurse, update time, sign value and user.
                            If isProctoring Then
                                SQL = " UPDATE ns SET "
                                SQL = SQL & vbLf & " ns_etc3 = '0' "
                                SQL = SQL & vbLf & " WHERE ns_auto = " & nsR.Auto & " "
                                SQL = SQL & vbLf & " AND ns_dc <> '1' "
                            Else
                                SQL = " UPDATE ns SET "
                                SQL = SQL & vbLf & " ns_etc3 = '1', "
                                SQL = SQL & vbLf & " ns_nurse = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(nurse) & "', "
                                SQL = SQL & vbLf & " ns_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                                SQL = SQL & vbLf & " ns_upsign = '" & EMRSignAuto & "', "
                                SQL = SQL & vbLf & " ns_upuser = '" & WRUsrR.ID & "', "
                                SQL = SQL & vbLf & " ns_username = '" & WRUsrR.ID & "' "
                                SQL = SQL & vbLf & " WHERE ns_auto = " & nsR.Auto & " "
                                SQL = SQL & vbLf & " AND ns_dc <> '1' "
                            End If
                            My_EXECUTE(myCon, SQL, "")
                            ' Each updated record is logged by its auto key with action "U".
                            nsLogsInsertFromAuto(nsR.Auto, "U", "ns")

                        End If
                    End If
                End If
            Next
        End With
        ' The grid is emptied after saving, so a new search is needed to see the changed state.
        Call Clear()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        ' A header click sets the whole check column to the opposite of Allchk and then flips
        ' Allchk.
        If e.ColumnHeader Then
            With sprList.Sheets(0)
                If Allchk = True Then
                    .Cells(0, 0, .RowCount - 1, 0).Value = False
                    Allchk = False
                Else
                    .Cells(0, 0, .RowCount - 1, 0).Value = True
                    Allchk = True
                End If
            End With
        End If
    End Sub

    Private Sub cmbDong_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbDong.SelectedValueChanged
        If FormLoad Then
            Call MCombox_Bsbase_sub(Me.cmbDong2, Me.cmbDong.SelectedValue)
        End If
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call ListLoad()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The save runs through Transaction with myCon, so all the row updates go through that one
        ' call.
        Call Transaction(myCon, AddressOf NursingRecordSave)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Clear()
    End Sub
End Class
