' Fills the pickup grid (sheet 0 of spr_Pickup) and saves what the user marks in it. pickupDisplay
' reads the distinct patients from PUTBL, then reads each patient's grouped lines from PULTBL. It
' writes one grid row per line and stores a PickupRecord in that row's Tag. pickupSave later reads
' those Tags, together with the edited "P" and "D/C" cells, so a row is saved only if
' pickupDisplay loaded it. batchPickupSave checks permission, the business selection and a
' confirmation before it calls pickupSave, which reports each row through jyPickupSave and each
' chart through jrPickupSave.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Function SqlEsc(value As String) As String
        ' Appending "" turns a Nothing argument into an empty string before escaping, so every
        ' caller can put the result inside single quotes without a null check.
        Return MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Returns False only when PUTBL has no patients. It returns True even if no patient has
    ''' matching lines. sRow starts at 0, so lines are written from the top of the sheet while
    ''' RowCount grows by each patient's line count.
    ''' </summary>
    Private Function pickupDisplay(sortType As String, nOrderDay As String, inOrderDay As Boolean) As Boolean
        Dim r As New PickupRecord
        Dim dT As New DataTable
        Dim dT1 As New DataTable
        Dim dR As DataRow

        Dim Sql As String = ""
        Sql = Sql & vbLf & "SELECT DISTINCT pu_chart, pu_suname, pu_sex, pu_age, pu_bscode "
        Sql = Sql & vbLf & "FROM " & PUTBL & " "
        ' Trim lets " 1" match "1". Any value other than "1" or "2", including blank, sorts by
        ' bscode and then by chart.
        Select Case Trim(sortType)
            Case "1"
                Sql = Sql & " ORDER BY pu_chart ASC, pu_bscode ASC "
            Case "2"
                Sql = Sql & " ORDER BY pu_suname ASC, pu_bscode ASC "
            Case Else
                Sql = Sql & " ORDER BY pu_bscode ASC, pu_chart ASC "
        End Select
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dT.Rows.Count = 0 Then
            dT = Nothing
            Return False
        Else
            Dim cnt As Integer = 0
            Dim sRow As Integer = 0
            For Each dR In dT.Rows
                cnt += 1
                r.bsCode = Trim(dR!pu_bscode & "")
                r.Chart = Trim(dR!pu_chart & "")
                r.Suname = Trim(dR!pu_suname & "")
                r.Sex = Trim(dR!pu_sex & "")
                r.Age = Trim(dR!pu_age & "")
                r.InGu = "0"

                Sql = ""
                ' Each group is keyed by pul_auto, pul_yscode and pul_techk. Within a group,
                ' chongto is the summed total and fymd is the earliest pul_ymd, which is shown
                ' later as the start date.
                Sql = Sql & vbLf & "SELECT pul_auto, pul_yscode, pul_ysmyung, pul_ilto, pul_haesu, pul_pickuped, SUM(pul_chongto) AS chongto, pul_yongbup, pul_orderday, pul_orderchongto, "
                Sql = Sql & vbLf & " MIN(pul_ymd) AS fymd, pul_chamgo, pul_user, pul_date, pul_dcindex "
                Sql = Sql & vbLf & " FROM " & PULTBL & " "
                Sql = Sql & vbLf & " WHERE pul_chart = '" & SqlEsc(r.Chart) & "' "
                ' When inOrderDay is set, only lines whose pul_ymd equals nOrderDay are read.
                If inOrderDay Then Sql = Sql & vbLf & " AND pul_ymd = '" & SqlEsc(nOrderDay) & "' "
                Sql = Sql & vbLf & " GROUP BY pul_auto, pul_yscode, pul_techk "
                Sql = Sql & vbLf & " ORDER BY pul_hcode, pul_techk, pul_yscode ASC, pul_pickuped ASC "
                dT1 = My_SELECT(myCon, Sql, WSREC.DBDir)
                If dT1.Rows.Count > 0 Then
                    With spr_Pickup.Sheets(0)
                        .RowCount += dT1.Rows.Count
                        For ii As Integer = 0 To dT1.Rows.Count - 1
                            r.ysCode = Trim(dT1.Rows(ii).Item("pul_yscode") & "")
                            r.ysMyung = Trim(dT1.Rows(ii).Item("pul_ysmyung") & "")
                            r.ilto = CDec(dT1.Rows(ii).Item("pul_ilto"))
                            r.haesu = dT1.Rows(ii).Item("pul_haesu")
                            ' IIf evaluates both arms, so pul_orderchongto and the summed Chongto
                            ' must both convert with CInt, even though only one is kept. The
                            ' per-row order total is used when filtering by day, and the sum
                            ' otherwise.
                            r.chongto = IIf(inOrderDay, CInt(dT1.Rows(ii).Item("pul_orderchongto")), CInt(dT1.Rows(ii).Item("Chongto")))

                            r.yongbup = GetStr(Trim(dT1.Rows(ii).Item("pul_yongbup") & ""), 0)
                            r.chamgo = Trim(dT1.Rows(ii).Item("pul_chamgo") & "")

                            r.pickup = Trim(dT1.Rows(ii).Item("pul_pickuped") & "")
                            r.jupuser = Trim(dT1.Rows(ii).Item("pul_user") & "")
                            r.jupymd = Trim(dT1.Rows(ii).Item("pul_date") & "")
                            r.orderday = Trim(dT1.Rows(ii).Item("pul_orderday") & "")
                            r.fymd = Trim(dT1.Rows(ii).Item("Fymd") & "")
                            r.dcGubun = Trim(dT1.Rows(ii).Item("pul_dcindex") & "")
                            ' An empty or non-positive index becomes 0. For example, "" gives Val
                            ' 0, which is below 1, so dcGubun becomes 0 and the D/C cell stays
                            ' blank.
                            If Val(r.dcGubun) < 1 Then r.dcGubun = 0
                            r.oldpickup = Trim(dT1.Rows(ii).Item("pul_pickuped") & "")
                            ' This is a string comparison, so "" and "0" both sort below "1" and
                            ' become "1". A value such as "2" is kept.
                            If Trim(r.oldpickup) < "1" Then r.oldpickup = "1"
                            r.pulauto = dT1.Rows(ii).Item("pul_auto")

                            ' pickupSave skips any row whose record lacks InGu "1". Setting it
                            ' here marks the row as loaded from a PULTBL line.
                            r.InGu = "1"

                            With spr_Pickup.Sheets(0)
                                .Cells(sRow, .Columns("병실").Index).Value = Bstrim(r.bsCode, 1)
                                .Cells(sRow, .Columns("차트번호").Index).Value = r.Chart
                                .Cells(sRow, .Columns("수진자").Index).Value = r.Suname
                                .Cells(sRow, .Columns("성별/나이").Index).Value = r.Sex & "/" & r.Age
                                .Cells(sRow, .Columns("코드").Index).Value = r.ysCode
                                .Cells(sRow, .Columns("명칭").Index).Value = r.ysMyung
                                .Cells(sRow, .Columns("일투").Index).Value = Format(r.ilto, "#,##0.0000")
                                .Cells(sRow, .Columns("D").Index).Value = r.haesu
                                .Cells(sRow, .Columns("총").Index).Value = r.chongto
                                .Cells(sRow, .Columns("용법").Index).Value = r.yongbup
                                .Cells(sRow, .Columns("참고사항").Index).Value = r.chamgo
                                .Cells(sRow, .Columns("P").Index).Value = Val(r.pickup)
                                ' The cell holds the index, a space, then the name. pickupSave
                                ' reads back only the first character of this cell as the index.
                                .Cells(sRow, .Columns("D/C").Index).Value = IIf(Val(r.dcGubun) > 0, r.dcGubun & Space(1) & dcIndexNameSeek(r.dcGubun), "")
                                .Cells(sRow, .Columns("오더일자").Index).Value = IIf(Trim(r.orderday) <> "", Dtrim(r.orderday), "")
                                .Cells(sRow, .Columns("시작일자").Index).Value = IIf(Trim(r.fymd) <> "", Dtrim(r.fymd), "")
                                .Cells(sRow, .Columns("접수자").Index).Value = r.jupuser
                                .Cells(sRow, .Columns("접수일시").Index).Value = IIf(Trim(r.jupymd) <> "", r.jupymd, "")
                                ' This Tag is the only link pickupSave has from a grid row back to
                                ' its PULTBL key (pulauto) and its prior pickup state.
                                .Rows(sRow).Tag = r
                                sRow += 1
                            End With
                        Next ii
                    End With
                    dT = Nothing
                End If
            Next
        End If
        dT = Nothing
        Return True
    End Function

    ''' <summary>
    ''' Returns the pul_auto of the first row that matches all seven fields, or 0 when none match.
    ''' Ilto and Haesu are inserted as unquoted numbers, while the other fields are escaped and
    ''' quoted.
    ''' </summary>
    Private Function pulAutoSeek(Chart As String, ysCode As String, Ilto As Double, Haesu As Integer, Yongbup As String, Pickuped As String, teChk As String) As Double
        Dim dT As New DataTable
        Dim Sql As String = ""
        Sql = Sql & vbLf & " SELECT pul_auto FROM " & PULTBL & " "
        Sql = Sql & vbLf & " WHERE pul_chart = '" & SqlEsc(Chart) & "' "
        Sql = Sql & vbLf & " AND pul_yscode = '" & SqlEsc(ysCode) & "' "
        Sql = Sql & vbLf & " AND pul_ilto = " & Ilto & " "
        Sql = Sql & vbLf & " AND pul_haesu = " & Haesu & " "
        Sql = Sql & vbLf & " AND pul_yongbup = '" & SqlEsc(Yongbup) & "' "
        Sql = Sql & vbLf & " AND pul_pickuped = '" & SqlEsc(Pickuped) & "' "
        Sql = Sql & vbLf & " AND pul_techk = '" & SqlEsc(teChk) & "' "
        dT = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dT.Rows.Count = 0 Then Return 0
        Return dT.Rows(0).Item("pul_auto")
    End Function

    ''' <summary>
    ''' Appends one row and fills it by fixed column index. Passing dR as Nothing leaves the patient
    ''' columns (0–3) blank, so later lines of the same patient do not repeat them.
    ''' </summary>
    Private Sub Print_Load(dR As DataRow, dR1 As DataRow)
        With spr_Pickup.Sheets(0)
            .AddRows(spr_Pickup.Sheets(0).RowCount, 1)
            If Not (dR Is Nothing) Then
                ' Takes characters 4 to 7 of pu_bscode.
                .Cells(.RowCount - 1, 0).Value = Mid(dR!pu_bscode, 4, 4)
                .Cells(.RowCount - 1, 1).Value = dR!pu_chart
                .Cells(.RowCount - 1, 2).Value = dR!pu_suname
                .Cells(.RowCount - 1, 3).Value = dR!pu_sex & "/" & dR!pu_age
            End If
            .Cells(.RowCount - 1, 4).Value = dR1!pul_yscode
            .Cells(.RowCount - 1, 5).Value = dR1!pul_ysmyung
            .Cells(.RowCount - 1, 6).Value = dR1!pul_ilto
            .Cells(.RowCount - 1, 7).Value = dR1!pul_haesu
            .Cells(.RowCount - 1, 8).Value = dR1!pul_orderchongto
            .Cells(.RowCount - 1, 9).Value = dR1!pul_yongbup
            .Cells(.RowCount - 1, 10).Value = dR1!pul_chamgo
            .Cells(.RowCount - 1, 11).CellType = New CheckBoxCellType
            ' Column 11 becomes a checkbox that is ticked only when pul_pickuped is exactly "1".
            .Cells(.RowCount - 1, 11).Value = IIf(dR1!pul_pickuped = "1", True, False)
            .Cells(.RowCount - 1, 13).Value = IIf(Trim(dR1!pul_orderday) <> "", Dtrim(dR1!pul_orderday), "")
            .Cells(.RowCount - 1, 14).Value = IIf(Trim(dR1!fymd) <> "", Dtrim(dR1!fymd), "")
            .Cells(.RowCount - 1, 15).Value = dR1!pul_user
            .Cells(.RowCount - 1, 16).Value = IIf(Trim(dR1!pul_date & "") <> "", Dtrim(dR1!pul_date), "")
        End With
    End Sub

    Private Sub batchPickupSave()
        ' Saving requires the user's insert flag to be "1". Otherwise a message is shown and
        ' nothing is written.
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' The business code is the first two characters of the combo text. For example, "01 ..."
        ' gives "01", which passes; a non-numeric prefix stops the save.
        Dim mSaup As String = Strings.Left(com_saup.Text, 2)
        If IsNumeric(mSaup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If Msg("병동별 처리내역을 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Return
        Dim DcPickup As Boolean = False
        If chk_DClist.Checked = True Then DcPickup = True
        ' The completion message follows unconditionally, since pickupSave's result is not
        ' checked.
        Call pickupSave(mSaup, DcPickup)
        Msg("병동별 처리내역 저장을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub

    Public Function pickupSave(Saup As String, dcPickup As Boolean) As Boolean
        Dim PickupUser As String = ""
        Dim PickupDate As String = ""
        Dim oldChart As String = ""
        Dim r As New PickupRecord
        Dim Pickuped As String
        Dim hasData As Boolean = False
        Dim v As String = ""
        With spr_Pickup.Sheets(0)
            ' Scans up to the last row holding data. Rows without a Tag get a new PickupRecord and
            ' still go through the guard below.
            For ii As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim vTag As Object = .Rows(ii).Tag
                Dim vx As PickupRecord = If(vTag Is Nothing, New PickupRecord, vTag)

                r = vx
                hasData = True
                ' Skips rows with a blank code, rows not loaded from PULTBL, and rows with no
                ' pulauto key.
                If Not (Trim(r.ysCode) = "" Or Trim(r.InGu) <> "1" Or r.pulauto = 0) Then
                    Pickuped = .Cells(ii, .Columns("P").Index).Value
                    v = Strings.Left(.Cells(ii, .Columns("D/C").Index).Value, 1)
                    If Val(v) < 1 Then v = 0
                    ' With dcPickup on, a discontinued line (index above 0) that is not yet picked
                    ' up is saved as picked up.
                    If dcPickup And Trim(Pickuped) < "1" And Val(v) > 0 Then
                        Pickuped = 1
                    End If
                    ' PickupUser and PickupDate carry over between rows. If a line is picked up
                    ' and was already picked up, the earlier values are reused and filled only
                    ' when blank. Because pickupDisplay raises oldpickup to at least "1", every
                    ' loaded row that is picked up takes this branch. For example, row A stamps
                    ' the user and time, and row B then reuses A's stamp.
                    If Trim(Pickuped) >= "1" And Trim(r.oldpickup) >= "1" Then
                        If Trim(PickupUser) = "" Then PickupUser = mUsrR.ID
                        ' Produces a 14-digit timestamp, for example 20240101093000.
                        If Trim(PickupDate) = "" Then PickupDate = Format(Now, "yyyyMMddHHmmss")
                    Else
                        If Trim(Pickuped) >= "1" Then
                            PickupUser = mUsrR.ID : PickupDate = Format(Now, "yyyyMMddHHmmss")
                        Else
                            ' Unticking a line clears its user and date, and that empty stamp then
                            ' carries on to the following rows.
                            PickupUser = "" : PickupDate = ""
                        End If
                    End If
                    jyPickupSave(r.pulauto, Saup, r.Chart, PickupUser, PickupDate, Pickuped, v, dcPickup)
                    ' Rows of one patient are written consecutively by pickupDisplay. jrPickupSave
                    ' therefore runs once for the previous chart, right after its last line has
                    ' been passed to jyPickupSave.
                    If oldChart <> "" And oldChart <> r.Chart Then
                        Call jrPickupSave(Saup, oldChart)
                    End If
                    oldChart = r.Chart
                End If
            Next
        End With

        ' The final chart never sees a change of chart inside the loop, so it is saved here.
        If hasData = True And oldChart <> "" Then
            Call jrPickupSave(Saup, oldChart)
        End If
        Return True
    End Function

End Class
