Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon


Partial Public Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

    '/// 내   용 :  병동별 치매 검사 결과

    '/// <summary>
    '/// 치매결과리스트
    Private Sub LoadDementiaResultsLegacy(Saup As String, Weibgu As String, Ymd As String, bDong As String, sortType As String, jrTbl As String, JyTbl As String,
                             Optional ByVal stationSql As String = "00", Optional ByVal sGroup As String = "00")

        ' Reads one month's dementia-test receipts for a business unit and appends one grid row
        ' per distinct receipt key through dementiaRead, querying the database named by DBNAME
        ' followed by Saup.
        Dim drlR As dementiaResultListRecord
        Dim i As Integer
        Dim nRow As Integer = 0
        Dim RowSpan As Integer = 0
        Dim strSql As String
        Dim dt_Sql As DataTable = New DataTable

        ''For Read
        drlR = New dementiaResultListRecord
        Dim oldRowKey As String = ""
        Dim newRowKey As String = ""

        spr_Result.Sheets(0).RowCount = 0

        ' Inpatient mode ("1") joins the receipts to the it and ich tables so that only patients
        ' admitted on Ymd are kept: either an it_gubun other than "2" with no ch_endymd, or an
        ' it_gubun of "2" whose admission and ch date range both contain Ymd.
        If Trim(Weibgu) = "1" Then
            strSql = ""
            strSql &= vbLf & "SELECT * "
            strSql &= vbLf & "FROM " & jrTbl & ", " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "
            strSql &= vbLf & "WHERE it_chart = ch_chart "
            strSql &= vbLf & "  AND it_ibymd = ch_ibymd "
            strSql &= vbLf & "  AND it_chart = jr_chart "
            strSql &= vbLf & "  AND jr_weibgu = '1' "
            ' Only the first six characters of Ymd are used here, so every receipt whose jr_ymd
            ' falls in the same year-month is listed, while the admission checks below use the
            ' full Ymd.
            strSql &= vbLf & "  AND LEFT(jr_ymd, 6) = '" & Mid(Ymd, 1, 6) & "' "
            strSql &= vbLf & "  AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
            strSql &= vbLf & "     OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND it_teymd >= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND ch_endymd >= '" & Ymd & "' )) "
            If Trim(stationSql) <> "" Then
                strSql &= vbLf & "AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
            End If
            If Trim(sGroup) <> "00" Then
                strSql &= vbLf & "  AND it_group = '" & sGroup & "' "
            End If
            strSql &= vbLf & "  AND ch_kwamok < '80' "       '//'2017-06-09
            strSql &= vbLf & "  AND jr_dc <> '1' "
            ' The ORDER BY must keep rows with the same chart, yuhyung and jinchal next to each
            ' other, because the duplicate check in the loop only compares each row with the one
            ' before it.
            Select Case Trim(sortType)
                Case "1"
                    strSql &= vbLf & "ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    strSql &= vbLf & "ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    strSql &= vbLf & "ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        Else
            ' Outpatient mode reads the receipt table alone, so the it-based fields (itAuto,
            ' Ibymd, Teymd, bsCode) are not filled for these rows.
            strSql = ""
            strSql &= vbLf & "SELECT * FROM " & jrTbl & " "
            strSql &= vbLf & "WHERE jr_weibgu = '2' "
            strSql &= vbLf & "AND left(jr_ymd, 6) = '" & Mid(Ymd, 1, 6) & "' "
            strSql &= vbLf & "AND jr_dc <> '1' "     '//'2017-06-09
            Select Case Trim(sortType)
                Case "2"
                    strSql &= vbLf & "ORDER BY jr_suname ASC, jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    strSql &= vbLf & "ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        End If
        dt_Sql = My_SELECT(myCon, strSql, DBNAME & Saup)

        If dt_Sql.Rows.Count > 0 Then
            nRow = 0

            RowSpan = 0
            With dt_Sql.Rows.Count
                For i = 0 To dt_Sql.Rows.Count - 1
                    RowSpan += 1
                    drlRecordClear(drlR)
                    drlR.jrAuto = dt_Sql.Rows(i)("jr_auto")
                    drlR.Saup = Trim(Saup)
                    drlR.Weibgu = Trim(Weibgu)
                    drlR.Chart = Trim(dt_Sql.Rows(i)("jr_chart") & "")
                    drlR.Yuhyung = Trim(dt_Sql.Rows(i)("jr_yuhyung") & "")
                    drlR.Jinchal = Trim(dt_Sql.Rows(i)("jr_jinchal") & "")
                    drlR.Suname = Trim(dt_Sql.Rows(i)("jr_suname") & "")
                    drlR.Sex = Trim(dt_Sql.Rows(i)("jr_sex") & "")
                    drlR.Age = Trim(dt_Sql.Rows(i)("jr_age") & "")
                    drlR.Symd = Trim(dt_Sql.Rows(i)("jr_ymd") & "")
                    ' Eymd is Symd plus six months in yyyyMMdd form; DateAdd keeps the day number
                    ' and clamps it to the end of a shorter target month.
                    drlR.Eymd = Format(DateAdd("M", 6, Dtrim(drlR.Symd)), "yyyyMMdd")
                    drlR.bsCode = ""
                    If Trim(drlR.Weibgu) = "1" Then
                        drlR.itAuto = dt_Sql.Rows(i)("it_auto")
                        drlR.Ibymd = Trim(dt_Sql.Rows(i)("it_ibymd") & "")
                        drlR.Teymd = Trim(dt_Sql.Rows(i)("it_teymd") & "")
                        drlR.bsCode = Trim(dt_Sql.Rows(i)("it_bscode") & "")
                    End If

                    ' The key joins business unit, in/out flag, chart, yuhyung, jinchal and
                    ' receipt date. The join can return several rows for one receipt, and only the
                    ' first of each run of equal keys produces a grid row.
                    oldRowKey = drlR.Saup & drlR.Weibgu & drlR.Chart & drlR.Yuhyung & drlR.Jinchal & drlR.Symd
                    If Trim(newRowKey) <> Trim(oldRowKey) Then
                        ' A blank row is inserted at nRow, and nRow - 1 is passed because
                        ' dementiaRead adds one to the row before writing. As an expression, nRow
                        ' - 1 comes back unchanged, so nRow is advanced here instead.
                        spr_Result.Sheets(0).AddRows(nRow, 1)
                        dementiaRead(JyTbl, nRow - 1, drlR)
                        newRowKey = Trim(oldRowKey)
                        nRow += 1
                    End If
                Next
            End With
        End If
        dt_Sql = Nothing
    End Sub

    ''' <summary>
    ''' Builds the month's dementia result list for the selected business unit and reports progress
    ''' on Bar. Only receipts that have at least one of the three test order codes are loaded, and
    ''' each distinct receipt is filled into the grid through dementiaRead.
    ''' </summary>
    Private Sub dementiaList(Saup As String, Weibgu As String, Ymd As String, bDong As String, sortType As String, jrTbl As String, JyTbl As String,
                             Optional ByVal stationSql As String = "", Optional ByVal sGroup As String = "")

        Dim drlR As dementiaResultListRecord
        Dim i As Integer
        Dim nRow As Integer
        Dim totCnt As Integer
        Dim strSql As String
        Dim dt_Sql As DataTable

        Dim oldRowKey As String
        Dim newRowKey As String = ""

        ' The bar is shown and reset before the query, and it is hidden again on both the
        ' empty-result exit and the normal end.
        Bar.Visible = True
        Bar.Value = 0

        spr_Result.Sheets(0).RowCount = 0

        'main query
        If Trim(Weibgu) = "1" Then

            strSql = " SELECT * FROM " & jrTbl & ", " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "
            strSql &= " WHERE it_chart = ch_chart "
            strSql &= " AND it_ibymd = ch_ibymd "
            strSql &= " AND it_chart = jr_chart "
            strSql &= " AND jr_weibgu = '1' "
            strSql &= " AND jr_ymd LIKE '" & Strings.Left(Ymd, 6) & "%' "
            strSql &= " AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
            strSql &= " OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND it_teymd >= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND ch_endymd >= '" & Ymd & "' )) "
            If Trim(stationSql) <> "" Then
                strSql &= " AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
            End If
            If Trim(sGroup) <> "00" Then
                strSql &= " AND it_group = '" & sGroup & "' "
            End If
            strSql &= " AND ch_kwamok < '80' "       '//'2017-06-09
            strSql &= " AND jr_dc <> '1' "
            ' The EXISTS subquery drops receipts that have no live order line (jy_dc other than
            ' "1") for the codes F6216, F6222 or F6221. dementiaRead checks the same three codes
            ' per row, so a receipt without them would get no row.
            strSql &= " AND EXISTS("
            strSql &= " SELECT 1 FROM " & JyTbl & ", yj WHERE jy_jrauto = jr_auto AND jy_ymd = jr_ymd AND jy_yscode = ys_code AND jy_dc <> '1' "
            strSql &= " AND jk_ycode IN ('F6216', 'F6222', 'F6221') "
            strSql &= " )"

            Select Case Trim(sortType)
                Case "1"
                    strSql = strSql & " ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    strSql = strSql & " ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    strSql = strSql & " ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        Else
            strSql = " SELECT * FROM " & jrTbl & " "
            strSql = strSql & " WHERE jr_weibgu = '2' "
            strSql = strSql & " AND jr_ymd LIKE '" & Strings.Left(Ymd, 6) & "%' "
            strSql &= " AND jr_dc <> '1' "     '//'2017-06-09
            strSql &= " AND EXISTS("
            strSql &= " SELECT 1 FROM " & JyTbl & ", yj WHERE jy_jrauto = jr_auto AND jy_ymd = jr_ymd AND jy_yscode = ys_code AND jy_dc <> '1' "
            strSql &= " AND jk_ycode IN ('F6216', 'F6222', 'F6221') "
            strSql &= " )"

            Select Case Trim(sortType)
                Case "2"
                    strSql = strSql & " ORDER BY jr_suname ASC, jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    strSql = strSql & " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        End If
        ' Unlike LoadDementiaResultsLegacy, this query runs against WSREC.DBDir rather than the
        ' DBNAME plus Saup database.
        dt_Sql = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dt_Sql.Rows.Count = 0 Then
            dt_Sql = Nothing
            Bar.Visible = False
            Bar.Value = 0
            Exit Sub
        End If

        ' dementiaRead adds one to the row before writing and passes it back ByRef, so starting at
        ' -1 puts the first record in row 0.
        nRow = -1

        With spr_Result.Sheets(0)
            totCnt = dt_Sql.Rows.Count
            For Each r As DataRow In dt_Sql.Rows
                ' Letting the message loop run keeps the form and progress bar repainting during
                ' long lists.
                Application.DoEvents()

                drlR = New dementiaResultListRecord
                drlRecordClear(drlR)


                drlR.jrAuto = r("jr_auto")

                drlR.Saup = Trim(Saup)
                drlR.Weibgu = Trim(Weibgu)
                drlR.Chart = Trim(r("jr_chart") & "")
                drlR.Yuhyung = Trim(r("jr_yuhyung") & "")
                drlR.Jinchal = Trim(r("jr_jinchal") & "")
                drlR.Suname = Trim(r("jr_suname") & "")
                drlR.Sex = Trim(r("jr_sex") & "")
                drlR.Age = Trim(r("jr_age") & "")
                drlR.Symd = Trim(r("jr_ymd") & "")
                ' Symd is turned into yyyy-MM-dd by Val and a format mask, moved six months later
                ' by DateAdd, and written back as yyyyMMdd for Eymd.
                drlR.Eymd = Format(DateAdd("m", 6, Format(Val(drlR.Symd), "0000-00-00")), "yyyyMMdd")
                If Trim(drlR.Weibgu) = "1" Then
                    drlR.itAuto = r("it_auto")
                    drlR.Ibymd = Trim(r("it_ibymd") & "")
                    drlR.Teymd = Trim(r("it_teymd") & "")
                    ' For inpatients, the chart, admission date, receipt date and the record's
                    ' bsCode field are passed to IbwonJinchal, and bsCode is the value later shown
                    ' in the room column.
                    IbwonJinchal(drlR.Chart, drlR.Ibymd, drlR.Symd, drlR.bsCode, "")
                End If


                oldRowKey = drlR.Saup & drlR.Weibgu & drlR.Chart & drlR.Yuhyung & drlR.Jinchal & drlR.Symd

                ' A record is skipped when the closing feature is enabled, the user's Part is "8"
                ' and GetCheckMsg returns a non-empty message for this chart. Skipped records
                ' change neither newRowKey nor the progress counter.
                If BaseListR.수납마감.사용 AndAlso _currentUser.Part = "8" AndAlso PStatusData.GetCheckMsg(_currentUser, drlR.Saup, drlR.Chart, "1", Ymd, NursingState.Ibymd) <> "" Then
                    '// 수납담닥업무에서 사용 && 수납마감 함 자료는 조회않함
                Else
                    ' Only a key that differs from the last written one produces a row, which
                    ' relies on the ORDER BY keeping duplicates adjacent.
                    If Trim(newRowKey) <> Trim(oldRowKey) Then
                        dementiaRead(JyTbl, nRow, drlR)
                        newRowKey = Trim(oldRowKey)
                    End If

                    i += 1
                    ' i counts only records that are not skipped, so Bar is the share of totCnt
                    ' handled so far. For example, 3 of 12 gives Int(25) = 25.
                    Bar.Value = Int(i / totCnt * 100)
                End If
            Next

            ' dementiaRead grows the sheet in blocks of 100 rows, so the unused tail is cut off
            ' after the last row that holds data.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        End With
        dt_Sql = Nothing

        Bar.Visible = False
        Bar.Value = 0

    End Sub

    ''' <summary>
    ''' Writes one grid row for a receipt, but only when the order table has at least one live line
    ''' for the three test codes on that receipt. Row is ByRef, so the caller's counter moves
    ''' forward one per row written and stays unchanged when nothing is found.
    ''' </summary>
    Private Sub dementiaRead(JyTbl As String, ByRef Row As Integer, drlR As dementiaResultListRecord)

        Dim jyDt As DataTable
        Dim strSql As String
        ' Elements 1 to 3 are flags for the three tests, set to "1" when the matching code is
        ' ordered; element 0 is never used.
        Dim ycodes(3) As String

        Dim drlRed As dementiaResultListRecord

        Dim cycode As String

        strSql = " SELECT jk_ycode FROM " & JyTbl & ", " & WSREC.DBDir & ".yj "
        strSql = strSql & " WHERE jy_yscode = ys_code "
        strSql = strSql & " AND jy_jrauto = " & drlR.jrAuto & " "
        strSql = strSql & " AND jy_saup = '" & drlR.Saup & "' "
        strSql = strSql & " AND jy_weibgu = '" & drlR.Weibgu & "' "
        strSql = strSql & " AND jy_chart = '" & drlR.Chart & "' "
        strSql = strSql & " AND jy_yuhyung = '" & drlR.Yuhyung & "' "
        strSql = strSql & " AND jy_jinchal = '" & drlR.Jinchal & "' "
        strSql = strSql & " AND jy_ymd = '" & drlR.Symd & "' "
        strSql = strSql & " AND jk_ycode IN ( 'F6216', 'F6222', 'F6221' ) "
        strSql = strSql & " AND jy_dc <> '1' "
        jyDt = My_SELECT(myCon, strSql, WSREC.DBDir)

        If jyDt.Rows.Count <> 0 Then

            ycodes(1) = "0"       'MMSE
            ycodes(2) = "0"       'CDR
            ycodes(3) = "0"       'GDS
            For Each r As DataRow In jyDt.Rows
                ' Codes are trimmed and upper-cased before matching, so case or padding
                ' differences in jk_ycode still set the flag.
                cycode = UCase(Trim(r("jk_ycode") & ""))

                Select Case cycode
                    Case "F6216"        'MMSE
                        ycodes(1) = "1"
                    Case "F6222"        'CDR
                        ycodes(2) = "1"
                    Case "F6221"        'GDS
                        ycodes(3) = "1"
                End Select
            Next

            jyDt = Nothing

            ' dayledit formats a yyyyMMdd value as yyyy-MM-dd when the result is a valid date, and
            ' returns an empty string otherwise, so missing or malformed dates show as blank
            ' cells.
            Dim dayledit As Func(Of String, String) = Function(Ymd As String) As String
                                                          If IsDate(Format(Val(Ymd), "0000-00-00")) Then
                                                              Return Format(Val(Ymd), "0000-00-00")
                                                          Else
                                                              Return ""
                                                          End If
                                                      End Function

            drlRed = New dementiaResultListRecord
            ' drlSeek is given the current record and a fresh one. The fresh record's values fill
            ' the columns ending in "_", while the current record fills the columns ending in ".",
            ' giving two sets of the same fields side by side.
            drlSeek(drlR, drlRed)
            With spr_Result.Sheets(0)

                Row = Row + 1
                ' The sheet grows 100 rows at a time rather than per record, and dementiaList
                ' trims the extra rows at the end.
                If .RowCount <= Row Then
                    .RowCount += 100
                End If
                ' The full bsCode is kept in the cell Tag, and the cell shows the value from
                ' Bstrim.
                .Cells(Row, .Columns("병실").Index).Tag = drlR.bsCode
                .Cells(Row, .Columns("병실").Index).Value = Bstrim(drlR.bsCode, 1)                         '// 병실
                .Cells(Row, .Columns("차트번호").Index).Value = drlR.Chart
                .Cells(Row, .Columns("수진자명").Index).Value = drlR.Suname
                .Cells(Row, .Columns("성").Index).Value = drlR.Sex
                .Cells(Row, .Columns("나이").Index).Value = drlR.Age
                .Cells(Row, .Columns("입원일자").Index).Value = dayledit(drlR.Ibymd)
                .Cells(Row, .Columns("외/입").Index).Value = IIf(drlR.Weibgu = "1", "입원", "외래")

                .Cells(Row, .Columns("검사일자").Index).Value = dayledit(drlR.Symd)
                .Cells(Row, .Columns("담당자").Index).Value = drlR.Nurse

                .Cells(Row, .Columns("MMSE").Index).Value = drlR.MMSE
                ' A test that was not ordered on this receipt has its cell painted white and
                ' locked so that no score can be entered; ordered tests keep the grid's default
                ' style and lock state.
                If ycodes(1) <> "1" Then
                    .Cells(Row, .Columns("MMSE").Index).BackColor = Color.White
                    .Cells(Row, .Columns("MMSE").Index).Locked = True
                End If

                .Cells(Row, .Columns("CDR").Index).Value = drlR.CDR
                If ycodes(2) <> "1" Then
                    .Cells(Row, .Columns("CDR").Index).BackColor = Color.White
                    .Cells(Row, .Columns("CDR").Index).Locked = True
                End If

                .Cells(Row, .Columns("GDS").Index).Value = drlR.GDS
                If ycodes(3) <> "1" Then
                    .Cells(Row, .Columns("GDS").Index).BackColor = Color.White
                    .Cells(Row, .Columns("GDS").Index).Locked = True
                End If

                .Cells(Row, .Columns("종료일자").Index).Value = dayledit(drlR.Eymd)
                .Cells(Row, .Columns("USER").Index).Value = drlR.inUser
                .Cells(Row, .Columns("Auto").Index).Value = drlR.Auto

                .Cells(Row, .Columns("MMSE_").Index).Value = drlRed.MMSE
                .Cells(Row, .Columns("CDR_").Index).Value = drlRed.CDR
                .Cells(Row, .Columns("GDS_").Index).Value = drlRed.GDS
                .Cells(Row, .Columns("시작일자_").Index).Value = dayledit(drlRed.Symd)
                .Cells(Row, .Columns("종료일자_").Index).Value = dayledit(drlRed.Eymd)
                .Cells(Row, .Columns("USER_").Index).Value = drlRed.Nurse

                .Cells(Row, .Columns("MMSE.").Index).Value = drlR.MMSE
                .Cells(Row, .Columns("CDR.").Index).Value = drlR.CDR
                .Cells(Row, .Columns("GDS.").Index).Value = drlR.GDS
                .Cells(Row, .Columns("시작일자.").Index).Value = dayledit(drlR.Symd)
                .Cells(Row, .Columns("종료일자.").Index).Value = dayledit(drlR.Eymd)
                .Cells(Row, .Columns("USER.").Index).Value = drlR.Nurse

                .Cells(Row, .Columns("사업자").Index).Value = drlR.Saup
                .Cells(Row, .Columns("itAuto").Index).Value = drlR.itAuto
                .Cells(Row, .Columns("jrAuto").Index).Value = drlR.jrAuto


                ' Columns 0 to 8 are tinted green when the receipt date equals the admission date,
                ' or tan when it equals the discharge date; the admission match is checked first.
                If Trim(drlR.Ibymd) = Trim(drlR.Symd) Then
                    .Cells(Row, 0, Row, 8).BackColor = Color.FromArgb(135, 214, 153)
                ElseIf Trim(drlR.Teymd) = Trim(drlR.Symd) Then
                    .Cells(Row, 0, Row, 8).BackColor = Color.FromArgb(223, 202, 145)
                End If


            End With
        End If

    End Sub


    ''' <summary>
    ''' Saves the grid after a permission check, a business-unit check and a confirmation, then
    ''' reloads the list so the grid shows the stored values.
    ''' </summary>
    Private Sub dementiaListSave()


        Dim Row As Integer = 0
        Dim drlR As dementiaResultListRecord
        drlR = New dementiaResultListRecord
        Dim DataYes As Boolean = False

        '// 권한 체크
        If Trim(_currentUser.aInsert) <> "1" Then
            Call Msg(_currentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '// 사업자 선택확인
        If Not IsNumeric(CStr(com_saup.SelectedValue)) Then
            Call Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("병동별 치매검사 결과를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        DataYes = False
        ' Every grid row is offered to spreadToType, and only rows for which it returns True are
        ' passed to dementiaSave. DataYes records whether at least one row was saved, which picks
        ' the final message.
        For Row = 0 To spr_Result.Sheets(0).RowCount - 1
            ' The same record object is reused for every row, so it is cleared first to keep
            ' values from the previous row from carrying over.
            drlRecordClear(drlR)

            If spreadToType(Row, drlR) Then
                DataYes = True
                dementiaSave(drlR)
            End If
        Next

        If DataYes Then
            Msg("병동별 치매검사 결과 저장을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
        Else
            Msg("저장할 결과가 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

        ' The list is reloaded whether or not anything was saved.
        Call ListLoad()

    End Sub

End Class
