' Drives a dementia-test screen: it prepares the filter controls, switches the filters between a
' single-month tab (index 0) and a date-range result tab (index 1), loads the matching rows into
' sheet 0 of spr_List, and soft-deletes single result rows. Search goes through ListLoad, which
' checks permission, the business and the dates, then hands off by tab index to dementiaResultList
' or dementiaList. Grid cells are found by column header name, so the header texts used here must
' match the spread layout. Every query runs on myCon against WSREC.DBDir. Records are moved
' between DataRows and dementiaResultListRecord by drlReadFromRS and drlSeek.
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports cspVarSetup
Imports System.Runtime.InteropServices

Partial Public Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Call before first use. onlyList hides the result-history tab so that only the list stays
    ''' available.
    ''' </summary>
    Sub Environment_Setting(ByVal onlyList As Boolean)
        ' CalYmd holds an eight-digit yyyymmdd value. The 0000-00-00 mask inserts dashes between
        ' year, month and day so that CDate can parse it. Without it, both pickers start on today.
        If CalYmd <> "" Then
            dt_sYmd.Text = CDate(Format(Val(CalYmd), "0000-00-00"))
            dt_eYmd.Text = CDate(Format(Val(CalYmd), "0000-00-00"))
        Else
            dt_sYmd.Text = Date.Now
            dt_eYmd.Text = Date.Now
        End If

        MCombox_Saup(com_saup, lab_saup, False)
        MCombox_Bsbase(com_bydong)
        MCombox_Bsbase_sub(com_bydong2, "")

        ' With one business or none, the business combo is not needed, so the remaining filter
        ' controls are moved left to these fixed pixel positions.
        If com_saup.Items.Count <= 1 Then
            LabelX1.Location = New Point(5, 7)
            com_bydong.Location = New Point(52, 5)
            com_bydong2.Location = New Point(147, 5)
            LabelX3.Location = New Point(290, 7)
            com_group.Location = New Point(368, 5)
            LabelX5.Location = New Point(465, 7)
            dt_sYmd.Location = New Point(524, 5)
            LabelX6.Location = New Point(642, 7)
            dt_eYmd.Location = New Point(656, 5)
        End If


        If onlyList = True Then
            Tab_ItemResult.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Tab 0 filters by the single month in dt_sYmd, so the end date, print, Excel and the
    ''' chkNotTewon option are hidden or disabled. Tab 1 uses a start-to-end range and turns them
    ''' back on. Any other index leaves the controls as they are.
    ''' </summary>
    Private Sub SuperTabControl1_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tab_Main.SelectedTabChanged
        If tab_Main.SelectedTabIndex = 0 Then
            LabelX5.Text = "해당월"
            LabelX6.Visible = False
            dt_eYmd.Visible = False
            btn_mPrint.Enabled = False
            btn_mExcel.Enabled = False
            chkNotTewon.Visible = False

        ElseIf tab_Main.SelectedTabIndex = 1 Then
            LabelX5.Text = "기간"
            LabelX6.Visible = True
            dt_eYmd.Visible = True
            btn_mPrint.Enabled = True
            btn_mExcel.Enabled = True
            chkNotTewon.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' When rb_Weibgu2 is selected, the sort falls to rb_sort2 (chart order in ListLoad), and
    ''' rb_sort1 (bscode order) cannot be chosen. Clearing it restores rb_sort1 as the default.
    ''' </summary>
    Private Sub rb_Weibgu2_CheckedChanged(sender As Object, e As EventArgs) Handles rb_Weibgu2.CheckedChanged
        If rb_Weibgu2.Checked = True Then
            rb_sort1.Enabled = False
            rb_sort2.Checked = True
        Else
            rb_sort1.Enabled = True
            rb_sort1.Checked = True
        End If
    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' dementiaListSave runs through Transaction on myCon, not as a direct call.
    ''' </summary>
    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        Transaction(myCon, AddressOf dementiaListSave)
    End Sub

    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        mNew()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        mPrint()
    End Sub

    Private Sub btn_mExcel_Click(sender As Object, e As EventArgs) Handles btn_mExcel.Click
        mExcel()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Close()

    End Sub
    ''' <summary>
    ''' The delete also runs through Transaction on myCon.
    ''' </summary>
    Private Sub btn_ResultDelete_Click(sender As Object, e As EventArgs) Handles btn_ResultDelete.Click
        Transaction(myCon, AddressOf dementiaResultDelete)
    End Sub
    ''' <summary>
    ''' Soft-deletes the result shown on the active grid row, using the AUTO, chart, name and
    ''' test-date cells that dementiaResultList fills.
    ''' </summary>
    Private Sub dementiaResultDelete()
        Dim J As Integer
        Dim tAuto As Double
        Dim tBsChart As String
        Dim tBsSuname As String
        Dim tBsYmd As String

        J = spr_List.Sheets(0).ActiveRowIndex

        With spr_List.Sheets(0)
            tAuto = 0
            ' A blank or non-numeric AUTO cell leaves tAuto at 0, and with a blank chart number
            ' the method returns without asking or changing anything.
            If IsNumeric(.Cells(J, .Columns("AUTO").Index).Value) = True Then
                tAuto = .Cells(J, .Columns("AUTO").Index).Value
            End If
            tBsChart = Trim(.Cells(J, .Columns("차트번호").Index).Value)
            tBsSuname = Trim(.Cells(J, .Columns("수진자명").Index).Value)
            tBsYmd = Trim(Replace(.Cells(J, .Columns("검사일자").Index).Text, "-", ""))
        End With
        If tAuto = 0 Or Trim(tBsChart) = "" Then Exit Sub

        Dim Sql As String
        ' The test date, with its dashes removed, is formatted as an eight-digit number into the
        ' year/month/day confirmation text. Answering No cancels before any SQL is built.
        If Msg(tBsSuname & "님의 " & Format(CInt(tBsYmd), "0000년 00월 00일") & " 치매검사결과를 삭제하시겠습니까?",
                   MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
        Sql = ""
        ' The row is only flagged, not removed. Because drl_dc is set to '1', the drl_dc <> '1'
        ' filters in dementiaResultList and drlSeek skip it from then on. The user ID has
        ' backslashes and quotes doubled for the string literal, and drl_dcdate gets a 14-digit
        ' timestamp.
        Sql = Sql & vbLf & "UPDATE dementiaresultlist SET "
        Sql = Sql & vbLf & "       drl_dc = '1', "
        Sql = Sql & vbLf & "       drl_dcuser = '" & Replace(Replace(_currentUser.ID, "\", "\\"), "'", "''") & "', "
        Sql = Sql & vbLf & "       drl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
        Sql = Sql & vbLf & "WHERE drl_auto = " & tAuto & " "
        My_EXECUTE(myCon, Sql, WSREC.DBDir)
        ' The grid row is removed locally after the update, so no reload is needed to reflect the
        ' delete.
        spr_List.Sheets(0).RemoveRows(J, 1)

    End Sub

    ''' <summary>
    ''' A right-click on a column header opens the column search for that column. A right-click on a
    ''' cell attaches the List context menu to the grid.
    ''' </summary>
    Private Sub spr_List_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_List.CellClick
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True Then
                SprSearchShow(spr_List, 0, e.Column, spr_List.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
                Exit Sub
            End If

            ContextMenuBar1.SetContextMenuEx(spr_List, List)
        End If
    End Sub
    ''' <summary>
    ''' Returns False when a check fails. The grid then keeps whatever it showed before.
    ''' </summary>
    Private Function ListLoad() As Boolean
        Dim tSaup As String = ""
        Dim tSymd As String = ""
        Dim tEymd As String = ""
        Dim tFName As String = ""
        Dim tTName As String = ""
        Dim bByDong As String = ""
        Dim stationSql As String = ""
        Dim sortType As String = ""
        Dim tWeibgu As String = ""
        Dim tGroup As String = ""
        Dim mTabIndex As Integer = 0

        ' Only users whose aSelect is exactly "1" may search.
        If Trim(_currentUser.aSelect) <> "1" Then
            Msg(_currentUser.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        mTabIndex = tab_Main.SelectedTabIndex

        ' A SelectedValue that is Nothing or non-numeric counts as no business selected.
        tSaup = com_saup.SelectedValue
        If IsNumeric(tSaup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        tSymd = Format(dt_sYmd.Value, "yyyyMMdd")
        If mTabIndex = 1 Then
            tEymd = Format(dt_eYmd.Value, "yyyyMMdd")
            ' Fixed-width yyyyMMdd strings compare in the same order as the dates, so a plain
            ' string comparison finds a reversed range.
            If Trim(tSymd) > Trim(tEymd) Then
                Msg("시작일자가 종료일자 보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If

        bByDong = com_bydong.SelectedValue

        stationSql = ""
        ' A sub-station value of "00" means all of them. If the main selection is also below 1,
        ' stationSql stays empty and no station filter is applied. Otherwise stationSeek builds
        ' the list. A specific sub-station value is used as the list itself, so it must be valid
        ' text inside SQL IN ( ).
        If com_bydong2.SelectedValue = "00" Then
            If Val(bByDong) < 1 Then
                bByDong = "00"
            Else
                stationSql = stationSeek(bByDong)
            End If
        Else
            stationSql = com_bydong2.SelectedValue
        End If

        tWeibgu = com_group.SelectedValue
        If Trim(tWeibgu) = "" Then tWeibgu = "00"
        ' Sort codes: rb_sort2 gives "1" (chart), rb_sort3 gives "2" (name), anything else gives
        ' "0" (bscode first).
        If rb_sort2.Checked = True Then
            sortType = "1"
        ElseIf rb_sort3.Checked = True Then
            sortType = "2"
        Else
            sortType = "0" '구분
        End If

        ' With neither radio checked, tGroup stays "" and the result query then matches drl_weibgu
        ' = ''.
        If rb_Weibgu1.Checked = True Then
            tGroup = "1"
        ElseIf rb_Weibgu2.Checked = True Then
            tGroup = "2"

        End If


        ' Monthly table names come from business and start month. For example, tSaup "12" gives
        ' DBNAME & "12.jr" & yyyyMM and DBNAME & "12.jy" & yyyyMM. Only the month path uses them.
        tFName = DBNAME & tSaup & ".jr" & Mid(tSymd, 1, 6)
        tTName = DBNAME & tSaup & ".jy" & Mid(tSymd, 1, 6)

        If mTabIndex = 1 Then
            dementiaResultList(tSaup, tGroup, tSymd, tEymd, bByDong, sortType, stationSql)
        Else
            dementiaList(tSaup, tGroup, tSymd, bByDong, sortType, tFName, tTName, stationSql, tWeibgu)
        End If

        Return True

    End Function

    ''' <summary>
    ''' Lists non-deleted results whose test period overlaps the requested range. For example, a
    ''' record from day 5 to 12 and a search from 10 to 20 passes both drl_symd &lt;= 20 and
    ''' drl_eymd &gt;= 10.
    ''' </summary>
    Private Sub dementiaResultList(Saup As String, Weibgu As String, Symd As String, Eymd As String, bDong As String, sortType As String, Optional stationSql As String = "00")
        Dim I As Integer = 0
        Dim mRecord As dementiaResultListRecord

        Dim Sql As String
        Dim RS As DataTable

        Dim J As Integer = 0
        Dim R As Integer = 0

        Sql = "SELECT * FROM dementiaresultlist "
        ' For inpatients with chkNotTewon checked, results are joined to it on chart and admission
        ' date. Because it_gubun <> '2' sits in WHERE, rows without a matching it row have a NULL
        ' it_gubun and are dropped as well.
        If Weibgu = "1" And chkNotTewon.Checked Then
            Sql = Sql & vbLf & " LEFT JOIN it "
            Sql = Sql & vbLf & " ON drl_chart = it_chart AND drl_ibymd = it_ibymd AND it_dc <> '1' "
            Sql = Sql & vbLf & " WHERE drl_saup = '" & Saup & "' "
            Sql = Sql & vbLf & " AND it_gubun <> '2' "
        Else
            Sql = Sql & vbLf & "WHERE drl_saup = '" & Saup & "' "
        End If
        Sql = Sql & vbLf & "  AND drl_weibgu = '" & Weibgu & "' "
        Sql = Sql & vbLf & "  AND drl_symd <= '" & Eymd & "' "
        Sql = Sql & vbLf & "  AND drl_eymd >= '" & Symd & "' "
        ' The first three characters of drl_bscode are matched against the station list. An empty
        ' list adds no filter.
        If Trim(stationSql) <> "" Then
            Sql = Sql & vbLf & "  AND LEFT(drl_bscode, 3) IN ( " & stationSql & " ) "
        End If
        Sql = Sql & vbLf & "  AND drl_dc <> '1' "

        Select Case Trim(sortType)
            Case "1"
                Sql = Sql & vbLf & "ORDER BY drl_chart ASC, drl_symd ASC "
            Case "2"
                Sql = Sql & vbLf & "ORDER BY drl_suname ASC, drl_chart ASC, drl_symd ASC "
            Case Else
                Sql = Sql & vbLf & "ORDER BY drl_bscode ASC, drl_chart ASC, drl_symd ASC "
        End Select

        RS = My_SELECT(myCon, Sql, WSREC.DBDir)
        If RS.Rows.Count > 0 Then
            I = 0
            J = 0
            R = RS.Rows.Count

            With spr_List.Sheets(0)

                .RowCount = RS.Rows.Count

                For Each row As DataRow In RS.Rows
                    J = J + 1

                    mRecord = drlReadFromRS(row)
                    .Cells(I, .Columns("병실").Index).Value = Bstrim(mRecord.bsCode, "1")
                    .Cells(I, .Columns("차트번호").Index).Value = mRecord.Chart
                    .Cells(I, .Columns("수진자명").Index).Value = mRecord.Suname
                    .Cells(I, .Columns("성").Index).Value = mRecord.Sex
                    .Cells(I, .Columns("나이").Index).Value = mRecord.Age
                    .Cells(I, .Columns("입원일자").Index).Value = Dtrim(mRecord.Ibymd)
                    ' Weibgu "1" is shown as inpatient and any other value as outpatient.
                    If Trim(mRecord.Weibgu) = "1" Then
                        .Cells(I, .Columns("외/입").Index).Value = "입원"
                    Else
                        .Cells(I, .Columns("외/입").Index).Value = "외래"
                    End If
                    .Cells(I, .Columns("검사일자").Index).Value = Dtrim(mRecord.Symd)
                    .Cells(I, .Columns("담당자").Index).Value = mRecord.Nurse
                    .Cells(I, .Columns("MMSE").Index).Value = mRecord.MMSE
                    .Cells(I, .Columns("CDR").Index).Value = mRecord.CDR
                    .Cells(I, .Columns("GDS").Index).Value = mRecord.GDS
                    .Cells(I, .Columns("종료일자").Index).Value = Dtrim(mRecord.Eymd)
                    .Cells(I, .Columns("USER").Index).Value = mRecord.inUser
                    ' AUTO carries drl_auto so that dementiaResultDelete can target the exact
                    ' database row.
                    .Cells(I, .Columns("AUTO").Index).Value = mRecord.Auto
                    I = I + 1
                Next
            End With

        Else
            ' With no matches the grid is emptied, not left showing the previous search.
            spr_List.Sheets(0).RowCount = 0
        End If

        RS = Nothing
    End Sub

    ''' <summary>
    ''' Resets every field of the caller's record in place: numeric keys to 0 and all text,
    ''' including the o-prefixed previous-result fields, to "".
    ''' </summary>
    Private Sub drlRecordClear(ByRef drlR As dementiaResultListRecord)
        drlR.Auto = 0
        drlR.itAuto = 0
        drlR.jrAuto = 0
        drlR.Check = ""

        drlR.Saup = ""
        drlR.Weibgu = ""
        drlR.Chart = ""
        drlR.Ibymd = ""
        drlR.Symd = ""
        drlR.Eymd = ""
        drlR.Suname = ""
        drlR.Sex = ""
        drlR.Age = ""
        drlR.bsCode = ""

        drlR.MMSE = ""
        drlR.CDR = ""
        drlR.GDS = ""
        drlR.Nurse = ""
        drlR.Dc = ""

        drlR.inDate = ""
        drlR.Update = ""
        drlR.dcDate = ""
        drlR.inUser = ""
        drlR.upUser = ""
        drlR.dcUser = ""
        drlR.inSign = ""
        drlR.upSign = ""
        drlR.dcSign = ""
        drlR.inCert = ""
        drlR.upCert = ""
        drlR.dcCert = ""
        drlR.Etc1 = ""
        drlR.Etc2 = ""
        drlR.Etc3 = ""
        drlR.Etc4 = ""
        drlR.Etc5 = ""

        drlR.Yuhyung = ""
        drlR.Jinchal = ""

        drlR.oMMSE = ""
        drlR.oCDR = ""
        drlR.oGDS = ""
        drlR.oSymd = ""
        drlR.oEymd = ""

        drlR.oNurse = ""

    End Sub

    ''' <summary>
    ''' Appending "" turns DBNull into an empty string before Trim. The three auto columns go
    ''' straight through CDbl, so they must be non-null. Sign fields are always blank, and the
    ''' o-prefixed fields are not set here.
    ''' </summary>
    Private Function drlReadFromRS(dR As DataRow) As dementiaResultListRecord
        Dim drlR As New dementiaResultListRecord With {
            .Auto = CDbl(dR("drl_auto")),
            .itAuto = CDbl(dR("drl_itauto")),
            .jrAuto = CDbl(dR("drl_jrauto")),
            .Check = Trim(dR("drl_check") & ""),
            .Saup = Trim(dR("drl_saup") & ""),
            .Weibgu = Trim(dR("drl_weibgu") & ""),
            .Chart = Trim(dR("drl_chart") & ""),
            .Ibymd = Trim(dR("drl_ibymd") & ""),
            .Symd = Trim(dR("drl_symd") & ""),
            .Eymd = Trim(dR("drl_eymd") & ""),
            .Suname = Trim(dR("drl_suname") & ""),
            .Sex = Trim(dR("drl_sex") & ""),
            .Age = Trim(dR("drl_age") & ""),
            .bsCode = Trim(dR("drl_bscode") & ""),
            .MMSE = Trim(dR("drl_mmse") & ""),
            .CDR = Trim(dR("drl_cdr") & ""),
            .GDS = Trim(dR("drl_gds") & ""),
            .Nurse = Trim(dR("drl_nurse") & ""),
            .Dc = Trim(dR("drl_dc") & ""),
            .inDate = Trim(dR("drl_indate") & ""),
            .Update = Trim(dR("drl_update") & ""),
            .dcDate = Trim(dR("drl_dcdate") & ""),
            .inUser = Trim(dR("drl_inuser") & ""),
            .upUser = Trim(dR("drl_upuser") & ""),
            .dcUser = Trim(dR("drl_dcuser") & ""),
            .inSign = "",
            .upSign = "",
            .dcSign = "",
            .inCert = Trim(dR("drl_incert") & ""),
            .upCert = Trim(dR("drl_upcert") & ""),
            .dcCert = Trim(dR("drl_dccert") & ""),
            .Etc1 = Trim(dR("drl_etc1") & ""),
            .Etc2 = Trim(dR("drl_etc2") & ""),
            .Etc3 = Trim(dR("drl_etc3") & ""),
            .Etc4 = Trim(dR("drl_etc4") & ""),
            .Etc5 = Trim(dR("drl_etc5") & "")
        }
        Return drlR
    End Function

    ''' <summary>
    ''' Finds non-deleted results for the same business, in/outpatient type and chart whose start
    ''' date is on or before drlR.Symd, newest first. The row with the same jrAuto and exact Symd is
    ''' copied into drlR, and the newest row into pdrlR, which is the same record when that exact
    ''' match is also the latest. With no rows, both records are left unchanged.
    ''' </summary>
    Private Sub drlSeek(ByRef drlR As dementiaResultListRecord, Optional ByRef pdrlR As dementiaResultListRecord = Nothing)
        Dim Sql As String
        Dim RS As DataTable

        Sql = "SELECT * FROM dementiaresultlist "
        ' Backslashes and single quotes are doubled so each value stays inside its string literal.
        Sql = Sql & vbLf & "  WHERE drl_saup = '" & Replace(Replace(drlR.Saup, "\", "\\"), "'", "''") & "' "
        Sql = Sql & vbLf & "   AND drl_weibgu = '" & Replace(Replace(drlR.Weibgu, "\", "\\"), "'", "''") & "'"
        Sql = Sql & vbLf & "   AND drl_chart = '" & Replace(Replace(drlR.Chart, "\", "\\"), "'", "''") & "' "
        Sql = Sql & vbLf & "   AND drl_symd <= '" & Replace(Replace(drlR.Symd, "\", "\\"), "'", "''") & "' "
        Sql = Sql & vbLf & "   AND drl_dc <> '1' "
        Sql = Sql & vbLf & "  ORDER BY drl_symd DESC "

        RS = My_SELECT(myCon, Sql, WSREC.DBDir)
        If RS.Rows.Count > 0 Then
            Dim MyAddr As New ComPublic.clsRecord.RecordAction(Of dementiaResultListRecord, DataRow)(AddressOf CopyRecordFromRow)
            ' This filters the already-loaded DataTable in memory instead of querying again. Only
            ' single quotes are doubled, for the DataTable expression syntax.
            Dim RRow() As DataRow = RS.Select("drl_jrauto = " & drlR.jrAuto & " AND drl_symd = '" & Replace(drlR.Symd, "'", "''") & "' ")

            If RRow.Length > 0 Then MyAddr.Invoke(drlR, RRow(0))

            MyAddr.Invoke(pdrlR, RS.Rows(0))
        End If

        RS = Nothing
    End Sub

End Class
