' Loads the acting grid for inpatient orders: after the permission and business checks, it builds
' one SELECT per month over the monthly jr/jy tables joined to admission, room-history and
' modification rows, unions them, sorts by the chosen option and fills sprActing with one order
' per row. Form controls supply the filters, and the shared sR record carries the date range,
' processing state and station from the query build to the grid fill. Each row's six time slots
' come from clsPA.TimeStamp and then pass through mdRead2 before being drawn as checkboxes,
' colours and locks. Buttons are disabled while the load runs and re-enabled on every return after
' that point, and progress and cancellation are handled between patient groups.
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModels
Imports DevComponents
Imports DevComponents.DotNetBar
Imports cspModCommon.clsPA
Imports cspModCommon.DoctorData
Imports cspModCommon.EMR인증
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports MySql.Data.MySqlClient

Partial Public Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm

    '환자검색
    Private Function ListLoad() As Boolean

        ' Empties the grid first, so a failed check below leaves it blank rather than showing the
        ' previous result. The method returns False on any early exit and True once the load
        ' finishes, including when the query finds nothing.
        With sprActing
            .Sheets(0).RowCount = 0
        End With

        '전진단 처방전 버튼 Visible 설정
        ActColumnVisible(True)

        ' Only a user whose trimmed aSelect flag is exactly "1" may search; anything else shows
        ' the message and stops before any query is built.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Return False
        End If

        ' This check runs before Saup is concatenated into the WHERE clause; an empty or
        ' non-numeric value stops the load.
        If IsNumeric(Saup) = False Then
            Msg("사업자를 선택하세요.!!") : Return False
        End If


        '시간체크박스(활성화)
        Dim 시간체크활성 As FarPoint.Win.Spread.CellType.CheckBoxCellType = Make_SpreadChkCellType(True, My.Resources.chkRed1, My.Resources.chkRed0, My.Resources.chkGray1)
        ' Three checkbox looks for the time slots. The one declared just before is for slots
        ' inside the time window, or for all timed slots when no window is set. 시간체크없음 is for
        ' slots without a time. 시간체크범위외, whose checked and unchecked images are both gray, is for
        ' slots outside the window.
        Dim 시간체크없음 As FarPoint.Win.Spread.CellType.CheckBoxCellType = Make_SpreadChkCellType(True, My.Resources.chkRed1, My.Resources.chkGray0, My.Resources.chkGray1)
        Dim 시간체크범위외 As FarPoint.Win.Spread.CellType.CheckBoxCellType = Make_SpreadChkCellType(True, My.Resources.chkGray1, My.Resources.chkGray0, My.Resources.chkGray1)

        ' Codes in this list get their dose count forced to 1 before the time slots are built, so
        ' such an order shows a single slot.
        Dim 전진단약목록 As List(Of String) = GetYfList()

        Dim 전진단처방전사용 As Boolean = chkTewonYak.Checked
        Dim 시간검색시작 As String = ""
        Dim 시간검색종료 As String = ""

        ' The time window applies only when both box texts parse as dates; if either fails, both
        ' are blanked and rows load without time filtering.
        If chkTime.Checked Then
            시간검색시작 = dtiStime.Text
            시간검색종료 = dtiEtime.Text

            If IsDate(시간검색시작) = False Or IsDate(시간검색종료) = False Then
                시간검색시작 = ""
                시간검색종료 = ""
            End If
        End If

        Dim inSql2 As String
        With sR
            .sYmd = Format(dtiSymd.Value, "yyyyMMdd")
            ' Without the period checkbox the end date equals the start date, so GiganCheck is
            ' True only for a real multi-day range; it later shows the date column and puts jr_ymd
            ' first in the sort.
            .eYmd = If(chk기간.Checked, Format(dtiEymd.Value, "yyyyMMdd"), .sYmd)
            .GiganCheck = (.sYmd <> .eYmd)

            ' Select Case True takes the first checked option; if none is checked, ChkGubun keeps
            ' whatever value sR already held.
            Select Case True
                Case optOk0.Checked : .ChkGubun = "전체"
                Case optOk1.Checked : .ChkGubun = "처리"
                Case optOk2.Checked : .ChkGubun = "미처리"
                Case optOk3.Checked : .ChkGubun = "부분"
                Case opt미처리부분.Checked : .ChkGubun = "미처리+부분"
            End Select

            .Station = Strings.Left(cmbWard.Text, 2)
            inSql2 = ""

            ' Ward filter: a nonzero number in cmbWard2 wins, and its first three characters go
            ' straight into the IN list. Otherwise a station of 1 or more is expanded by
            ' stationSeek, and anything below 1 becomes "00" with no ward filter.
            If Val(Strings.Left(cmbWard2.Text, 3)) = 0 Then
                If Val(.Station) < 1 Then
                    .Station = "00"
                Else
                    inSql2 = stationSeek(.Station)
                End If
            Else
                inSql2 = Strings.Left(cmbWard2.Text, 3)
            End If
        End With


        Dim sCode As String
        Dim gCode As String
        Dim wCode As String
        Dim sBscode As String = cspModCommon.csCombo.SelectedValue(cmbSil_s)
        Dim eBscode As String = cspModCommon.csCombo.SelectedValue(cmbSil_e)
        Dim table_Name_jr As String
        Dim table_Name_jy As String

        ' Buttons stay disabled from here on, so every later return re-enables them first.
        ButtonEnabled(False)
        Dim ychot As String = GetHyangSql()
        Dim color1 As New System.Drawing.Color

        ' These combos show the code, two spaces, then a description; only the part before the
        ' first double space is used, and an empty combo gives an empty filter.
        sCode = Trim(Split(cmbYsCode.Text, "  ")(0))
        gCode = Trim(Split(cmbYongbup.Text, "  ")(0))
        ' Get_hStr returns a raw SQL condition that is ANDed into every monthly SELECT; when it is
        ' blank, the condition stored in sR.hStr is used instead.
        wCode = Get_hStr()

        If Trim(wCode) = "" Then wCode = sR.hStr

        Dim GroupNumber As String = cspModCommon.csCombo.SelectedValue(cmbGroup)
        Dim TijaGubun = Strings.Left(cmbJinchal.Text, 2)
        Dim ChartData As String = CStr(txtChart.Tag)

        ' The drug master table (hys in Hanbang mode, ys otherwise) is used only by the not-acting
        ' exclusion subquery.
        Dim sCode_sql As String = cspModCommon.modCommon.WSREC.DBDir & "." & If(Hanbang, "hys", "ys")


        Dim VsYmd As Date = cspModCommon.modCommon.sFormat(sR.sYmd, "0000-00-00")
        Dim VeYmd As Date = cspModCommon.modCommon.sFormat(sR.eYmd, "0000-00-00")

        Dim sDate As Date = VsYmd
        Dim eDate As Date = VeYmd

        Dim sbQuery As New Text.StringBuilder
        Find.SetList("")

        ' One SELECT block is added per calendar month of the range, because orders sit in monthly
        ' jrYYYYMM/jyYYYYMM tables. A range starting late in one month and ending early in the
        ' month after next yields three blocks joined by UNION ALL. Each block still filters
        ' jr_ymd by the whole range.
        Do
            table_Name_jr = "jr" & Format(sDate, "yyyyMM")
            ' If any month's table is missing, the whole load stops with False and an empty grid,
            ' even when the other months exist.
            If TableExists(DBName, table_Name_jr) = False Then ButtonEnabled(True) : Return False
            table_Name_jy = "jy" & Format(sDate, "yyyyMM")
            If TableExists(DBName, table_Name_jy) = False Then ButtonEnabled(True) : Return False

            ' UNION ALL is placed only before the second and later blocks, tested by whether the
            ' builder already holds text.
            If sbQuery.ToString <> "" Then sbQuery.AppendLine("UNION ALL")
            sbQuery.AppendLine(" SELECT jr_auto, jr_chart, jr_suname, jr_ymd, jr_etc3, jr_etc4, jr_gyobu, jr_yuhyung, jr_jinchal, jr_pulv, jr_sex, jr_age, ")
            '처방내역
            sbQuery.AppendLine(" jy_auto, jy_jrauto, jy_chart, jy_yuhyung, jy_jinchal, jy_dup, jy_yscode, jy_myung, jy_gu, jy_wecode, jy_ilto, jy_haesu, jy_chongto, jy_htoyak, jy_jgubun, ")
            sbQuery.AppendLine(" jy_yongbup, jy_chamgo, jy_extendcode, jy_danga, jy_hcode, jy_mcode, CASE WHEN jy_bs = '' THEN '0' ELSE jy_bs END jy_bs, jy_orderday, jy_orderchongto, jy_ordernumber, jy_simya, jy_gschk, jy_etc2, jy_etc4, ")
            sbQuery.AppendLine(" jy_gyobu, jy_username, jy_dc, jy_bilto, jy_changeorder, jy_etc1, jy_etc5, jy_etc11, CASE WHEN jy_etc15 = '' THEN '0' ELSE jy_etc15 END jy_etc15, jy_notpulv, jy_tewonyak, jy_etc24, jy_etc25 ")
            If Hanbang Then sbQuery.AppendLine(", jy_basis, jy_secode, jy_chim, jy_hyul1, jy_hyul2, jy_hyul3 ")
            '입원내역
            sbQuery.AppendLine(", it_fymd, it_teymd ")
            ' The room comes from the latest bsh row dated on or before the order's own date.
            sbQuery.AppendLine(", (SELECT bsh_bscode FROM " & cspModCommon.modCommon.WSREC.DBDir & ".bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= jr_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode ")
            '수정내역
            sbQuery.AppendLine(", md_auto, md_haesu, md_dup, md_etc2, md_username, md_chk1, md_chk2, md_chk3, md_chk4, md_chk5, md_chk6, md_time1, md_time2, md_time3, md_time4, md_time5, md_time6, md_user1, md_user2, md_user3, md_user4, md_user5, md_user6 ")

            sbQuery.AppendLine(" FROM " & table_Name_jr)
            sbQuery.AppendLine(" INNER JOIN " & table_Name_jy)
            ' Order lines are matched to their header on business, inpatient flag, chart, type,
            ' jinchal, date and jr_auto together.
            sbQuery.AppendLine(" ON jr_saup = jy_saup AND jr_weibgu = jy_weibgu AND jr_chart = jy_chart AND jr_yuhyung = jy_yuhyung AND jr_jinchal = jy_jinchal AND jr_ymd = jy_ymd  AND jr_auto = jy_jrauto ")
            sbQuery.AppendLine(" INNER JOIN " & cspModCommon.modCommon.WSREC.DBDir & ".it ")
            sbQuery.AppendLine(" ON it_chart = jr_chart ")
            sbQuery.AppendLine(" INNER JOIN " & cspModCommon.modCommon.WSREC.DBDir & ".ich ")
            sbQuery.AppendLine(" ON ch_chart = it_chart AND ch_ibymd = it_ibymd ")
            ' LEFT JOIN keeps orders that have no live modification row; their md_ columns are
            ' then null in the row later passed to mdRead2.
            sbQuery.AppendLine(" LEFT JOIN " & cspModCommon.modCommon.WSREC.DBDir & "." & If(Hanbang, "hmd", "md"))
            sbQuery.AppendLine(" ON jy_auto = md_jyauto AND jy_saup = md_saup AND jy_chart = md_chart AND jy_ymd = md_ymd AND md_dc <> '1' ")
            sbQuery.AppendLine(" WHERE jr_saup = '" & Saup & "' ")
            sbQuery.AppendLine(" And jr_weibgu = '1' ")
            If ChartData <> "" Then
                sbQuery.AppendLine(" And jr_chart = '" & MySqlHelper.EscapeString(ChartData) & "' ")
            End If
            sbQuery.AppendLine(" And jr_ymd >= '" & sR.sYmd & "' ")
            sbQuery.AppendLine(" And jr_ymd <= '" & sR.eYmd & "' ")
            sbQuery.AppendLine(" AND jr_dc <> '1' ")
            sbQuery.AppendLine(" AND jy_gu <> 'M' ")
            If Hanbang = False Then
                '한방에 해열제는 복약상담을해야하므로 처방전상담에서는 제외시킨다.
                sbQuery.AppendLine(" AND NOT(jy_hcode IN ('03', '04') AND jy_wecode = '') ")
            End If

            ' When the ward setting 지시오더액팅 is off, lines without a drug code are dropped.
            If BaseListR.병동.지시오더액팅 = False Then
                sbQuery.AppendLine(" AND jy_yscode <> '' ")
            End If
            sbQuery.AppendLine(" AND jy_bs = '1' ")
            ' MySQL evaluates EXISTS to 1 or 0, so comparing it to 0 drops any order whose code is
            ' flagged ys_notacting = '1' in the master table.
            sbQuery.AppendLine(" AND EXISTS(SELECT ys_code FROM " & sCode_sql & " WHERE ys_code = jy_yscode AND ys_notacting ='1') = 0")

            If 전진단처방전사용 = False Then
                sbQuery.AppendLine(" AND jy_tewonyak <> '1' ")
            End If

            If sCode <> "" Then
                sbQuery.AppendLine(" AND jy_yscode = '" & MySqlHelper.EscapeString(sCode) & "' ")
            End If

            ' GetHyangSql returns a ready-made value list that is placed directly inside IN(...);
            ' when it is empty, no code restriction applies.
            If ychot <> "" Then
                sbQuery.AppendLine(" AND jy_yscode IN (" & ychot & ") ")
            End If

            If gCode <> "" Then
                sbQuery.AppendLine(" AND jy_yongbup = '" & MySqlHelper.EscapeString(gCode) & "' ")
            End If
            If wCode <> "" Then sbQuery.AppendLine(" AND (" & wCode & ") ")

            ' jy_bilto holds the processing state, where '1' is processed and '2' is partly
            ' processed. 미처리 keeps every other value, 미처리+부분 keeps everything except '1', and 전체
            ' adds no condition.
            Select Case sR.ChkGubun
                Case "처리" : sbQuery.AppendLine(" AND jy_bilto = '1' ")
                Case "미처리" : sbQuery.AppendLine(" AND jy_bilto NOT IN ('1', '2') ")
                Case "부분" : sbQuery.AppendLine(" AND jy_bilto = '2' ")
                Case "미처리+부분" : sbQuery.AppendLine(" AND jy_bilto <> '1' ")
            End Select

            sbQuery.AppendLine(" AND jy_dc <> '1' ")
            ' The admission must start on or before the order date. The ich row must have started
            ' by then and either have no end date (ch_endymd <= '' holds for an empty value) or
            ' end on or after that date.
            sbQuery.AppendLine(" AND it_ibymd <= jy_ymd ")
            sbQuery.AppendLine(" AND ch_startymd <= jy_ymd ")
            sbQuery.AppendLine(" AND (ch_endymd <= '' OR (ch_endymd >= jy_ymd AND ch_endymd <> '')) ")
            ' ch_kwamok is compared as text against '80': Hanbang keeps values from '80' up, and
            ' the other mode keeps only those below it.
            sbQuery.AppendLine(" AND ch_kwamok  " & IIf(Hanbang, ">=", "<") & " '80' ")
            '한방 과목  아닐때
            If Val(GroupNumber) > 0 Then
                sbQuery.AppendLine(" AND it_group = '" & MySqlHelper.EscapeString(GroupNumber) & "' ")
            End If

            If Val(TijaGubun) > 0 Then
                sbQuery.AppendLine(" AND jr_jinchal = '" & MySqlHelper.EscapeString(TijaGubun) & "' ")
            End If
            ' Joining it, ich and md can repeat an order line, so rows are collapsed to one per
            ' jy_auto. The ward and room filters go in HAVING because they test the computed
            ' bscode alias, and HAVING 1=1 lets each optional condition start with AND.
            sbQuery.AppendLine(" GROUP BY jy_auto ")
            sbQuery.AppendLine(" HAVING 1=1 ")
            If Trim(inSql2) <> "" Then
                sbQuery.AppendLine(" AND LEFT(bscode, 3) IN ( " & inSql2 & " ) ")
            End If
            ' The room range compares four characters of bscode from position 4 as text, and it
            ' applies only when both the start and the end room combos have a value.
            If sBscode <> "" AndAlso eBscode <> "" Then
                sbQuery.AppendLine($" AND MID(bscode, 4, 4) >= '{MySqlHelper.EscapeString(sBscode)}' AND MID(bscode, 4, 4) <= '{MySqlHelper.EscapeString(eBscode)}'")
            End If

            ' AddMonths may clamp the day (the 31st becomes a shorter month's last day), but the
            ' loop compares only yyyyMM, so no month is skipped or repeated.
            sDate = sDate.AddMonths(1)
        Loop Until Format(sDate, "yyyyMM") > Format(eDate, "yyyyMM")

        Dim sqlQuery = ""
        ' The union is wrapped in a derived table so that a single ORDER BY covers all months.
        sqlQuery = "SELECT * FROM (" & sbQuery.ToString & ") tbl "

        ' If no sort option is checked, no ORDER BY is added and rows come back in whatever order
        ' the server returns.
        Select Case True
            Case optSort0.Checked '병실순
                sqlQuery = sqlQuery & " ORDER BY " & If(sR.GiganCheck, "jr_ymd,", "") & " bscode ASC, jr_chart  ASC, jr_auto, jy_dup "

            Case optSort1.Checked '차트순
                sqlQuery = sqlQuery & " ORDER BY " & If(sR.GiganCheck, "jr_ymd,", "") & " jr_chart  ASC, bscode ASC, jr_auto, jy_dup  "

            Case optSort2.Checked '수진자
                sqlQuery = sqlQuery & " ORDER BY " & If(sR.GiganCheck, "jr_ymd,", "") & " jr_suname ASC, jr_chart  ASC, bscode ASC, jr_auto, jy_dup  "
        End Select

        Dim ModuGubun As String = ""

        ' The 01/02 split on jy_jgubun 'di' applies only while cmbSearchGubun is visible;
        ' otherwise ModuGubun stays empty and no row is skipped for it.
        If cmbSearchGubun.Visible Then
            ModuGubun = Strings.Left(cmbSearchGubun.SelectedItem.ToString, 2)
        End If

        Dim iRow As DataRow
        Dim dt As System.Data.DataTable

        dt = cspModCommon.modCommon.My_SELECT(myCon, sqlQuery, DBName)
        ' With no rows, the grid stays empty and the method still returns True.
        If dt.Rows.Count > 0 Then

            With sprActing
                .SuspendLayout()

                ' The lookup dictionaries are built once per load and reused for every row's usage
                ' name and time-slot calculation.
                Dim dbr = GetDicBr(Hanbang)
                Dim kt2 = GetDicKt(Hanbang)
                Dim dYs2 = GetDicYs(Hanbang)

                With .Sheets(0)
                    .Columns("일자").Visible = sR.GiganCheck

                    ' 진행건 counts rows that passed the skip checks, while 전체건 counts all fetched
                    ' rows. 이전코드 and 이전날짜 detect patient and date changes, and iRow2 is the last
                    ' written grid row, starting at -1.
                    Dim 진행건 = 0
                    Dim 전체건 = dt.Rows.Count
                    Dim 이전코드 = ""
                    Dim 이전날짜 = ""
                    Dim iRow2 As Integer = -1

                    For Each iRow In dt.Rows
                        Dim myJrR As New jrRecord
                        Dim myJyR As New jyRecord
                        Dim myBsR As New ittRecord

                        myJyR.JGubun = iRow("jy_jgubun")
                        ' 01 drops 'di' lines and 02 keeps only them. This runs before 진행건 is
                        ' incremented, so skipped rows neither count toward progress nor reach the
                        ' grid.
                        Select Case ModuGubun
                            Case "01" : If myJyR.JGubun = "di" Then Continue For
                            Case "02" : If myJyR.JGubun <> "di" Then Continue For
                        End Select

                        myJrR.Auto = CDbl(iRow("jr_auto"))
                        myJrR.Saup = Saup
                        myJrR.Ymd = Trim(iRow("jr_ymd") & "")
                        myJrR.Chart = Trim(iRow("jr_chart") & "")
                        myJrR.Suname = Trim(iRow("jr_suname") & "")
                        myJrR.Jr3 = Trim(iRow("jr_etc3") & "")
                        myJrR.Jr4 = Trim(iRow("jr_etc4") & "")
                        myJrR.Gyobu = Trim(iRow("jr_gyobu") & "")
                        myJrR.Yuhyung = Trim(iRow("jr_yuhyung") & "")
                        myJrR.Jinchal = Trim(iRow("jr_jinchal") & "")
                        myJrR.Pulv = Trim(iRow("jr_pulv") & "")
                        myJrR.Sex = Trim(iRow("jr_sex") & "")
                        myJrR.Age = Val(iRow("jr_age") & "")

                        '수납마감 체크
                        If BaseListR.수납마감.사용 Then
                            ' Only users with Part "8" are checked; when GetCheckMsg returns any
                            ' text for this chart and date, the row is skipped.
                            If mUsrR.Part = "8" Then
                                If cspModCommon.PStatusData.GetCheckMsg(mUsrR, myJrR.Saup, myJrR.Chart, "1", myJrR.Ymd, NursingState.Ibymd) <> "" Then
                                    Continue For '입원기록 수납마감체크를 해야하는 사용자라면
                                End If
                            End If
                        End If

                        '★ 진행상태바 +1
                        진행건 += 1

                        ' Runs at each patient boundary, never on the first row. Example: after 37
                        ' of 200 rows the value is Int(37 / 200 * 100) = 18. The bar and DoEvents
                        ' are touched only when this differs from the value kept in fb, and
                        ' DoEvents lets pending UI messages run before SearchCancel is tested.
                        If iRow2 >= 0 AndAlso 이전코드 <> "" AndAlso 이전코드 <> myJrR.Chart Then
                            Dim currentVal As Integer
                            currentVal = Int(진행건 / 전체건 * 100)
                            If fb <> currentVal Then
                                Bar.Value = currentVal
                                Bar.Text = CStr(currentVal) & "%"
                                Application.DoEvents()
                            End If
                            fb = currentVal

                            ' Row shading alternates per patient: the first patient gets none, the
                            ' second gets the (255, 225, 255) tint, the third none again, and so
                            ' on.
                            color1 = IIf(color1 = Nothing, Color.FromArgb(255, 225, 255), Nothing)

                            ' The border goes on iRow2 before it advances, that is, the last row
                            ' of the patient just finished, from the date column to the last
                            ' column.
                            BorderSet(sprActing.Sheets(0), iRow2, .Columns("일자").Index, iRow2, .ColumnCount - 1, Nothing, False, False, False, True)

                            ' Cancelling keeps the rows already written, restores layout and
                            ' buttons, and returns False.
                            If SearchCancel Then sprActing.ResumeLayout() : ButtonEnabled(True) : Return False
                            이전날짜 = ""
                        End If

                        이전코드 = myJrR.Chart

                        '처리내역에서 SELECT 수정

                        myJyR.Auto = CDbl(iRow("jy_auto"))
                        myJyR.jrAuto = CDbl(iRow("jy_jrauto"))
                        myJyR.Saup = myJrR.Saup : myJyR.Ymd = myJrR.Ymd
                        myJyR.Yuhyung = Trim(iRow("jy_yuhyung") & "")
                        myJyR.Jinchal = Trim(iRow("jy_jinchal") & "")
                        myJyR.Dup = iRow("jy_dup")
                        myJyR.ysCode = Trim(iRow("jy_yscode") & "")
                        myJyR.Myung = Trim(iRow("jy_myung") & "")
                        myJyR.Gu = Trim(iRow("jy_gu") & "")
                        myJyR.Wecode = Trim(iRow("jy_wecode") & "")
                        myJyR.Ilto = CDec(iRow("jy_ilto"))
                        myJyR.Haesu = iRow("jy_haesu")
                        myJyR.Htoyak = iRow("jy_htoyak")
                        myJyR.Yongbup = GetStr(Trim(iRow("jy_yongbup") & ""), 0)
                        myJyR.Chamgo = Trim(iRow("jy_chamgo") & "")
                        myJyR.Extendcode = Trim(iRow("jy_extendcode") & "")
                        myJyR.Danga = iRow("jy_danga")
                        myJyR.hCode = Trim(iRow("jy_hcode") & "")
                        myJyR.mCode = Trim(iRow("jy_mcode") & "")
                        myJyR.OrderDay = Trim(iRow("jy_orderday") & "")
                        myJyR.OrderChongto = iRow("jy_orderchongto")

                        ' The first and second characters of jy_etc4 are taken apart here as
                        ' separate one-character values.
                        myJyR.Jy6 = Strings.Left(Trim(iRow("jy_etc4") & ""), 1) '간호기록확인사유
                        myJyR.Jy7 = Mid(Trim(iRow("jy_etc4") & ""), 2, 1) '수정사유

                        myJyR.Gyobu = iRow("jy_gyobu")
                        myJyR.Username = Trim(iRow("jy_username") & "")
                        myJyR.Etc2 = Trim(iRow("jy_etc2") & "")
                        myJyR.DC = Trim(iRow("jy_dc") & "")

                        '액팅상태
                        myJyR.Bs = Trim(iRow("jy_bs") & "")
                        myJyR.bIlto = CDbl(Trim(iRow("jy_bilto") & ""))
                        myJyR.Simya = Trim(iRow("jy_simya") & "")
                        ' These later assignments replace the Jy7 and Jy6 set above, so Jy7 ends
                        ' up holding the whole trimmed jy_etc4 text while Jy6 stays its first
                        ' character.
                        myJyR.Jy7 = Trim(iRow("jy_etc4") & "")
                        myJyR.Jy6 = Strings.Left(Trim(iRow("jy_etc4") & ""), 1)

                        '간호기록확인사유
                        myJyR.gsChk = Trim(iRow("jy_gschk") & "")
                        myJyR.ChangeOrder = Trim(iRow("jy_changeorder") & "")
                        myJyR.jyEtc15 = Trim(iRow("jy_etc15") & "")

                        myJyR.NotPulv = Trim(iRow("jy_notpulv") & "")
                        myJyR.TewonYak = Trim(iRow("jy_tewonyak") & "")
                        myJyR.gubun = Trim(iRow("jy_etc25") & "")

                        ' jy_etc1 holds tab-separated values; Jy12 and Jy13 are set only when
                        ' there are at least two parts, and otherwise both keep their defaults.
                        Dim etcArr = Split(Trim(iRow("jy_etc1") & ""), vbTab)
                        If UBound(etcArr) > 0 Then
                            myJyR.Jy12 = etcArr(0)
                            myJyR.Jy13 = etcArr(1)
                        End If
                        ' Only the Hanbang query selects jy_basis through jy_hyul3, so those
                        ' columns are read only in that mode; the other mode reads the acting time
                        ' from jy_etc24, which later feeds TimeStamp.
                        If Hanbang Then
                            myJyR.Basis = Trim(iRow("jy_basis") & "")
                            myJyR.seCode = Trim(iRow("jy_secode") & "")

                            myJyR.Chim = Trim(iRow("jy_chim") & "")
                            myJyR.Hyul1 = Trim(iRow("jy_hyul1") & "")
                            myJyR.Hyul2 = Trim(iRow("jy_hyul2") & "")
                            myJyR.Hyul3 = Trim(iRow("jy_hyul3") & "")
                        Else
                            myJyR.ActingTime = Trim(iRow("jy_etc24") & "")
                        End If

                        myBsR.Bscode = Trim(iRow("bscode") & "")
                        myBsR.FIbymd = Trim(iRow("it_fymd") & "")
                        myBsR.Teymd = Trim(iRow("it_teymd") & "")


                        iRow2 += 1

                        ' Rows are added in blocks of 100 instead of one per order; the surplus is
                        ' trimmed after the loop.
                        If iRow2 >= .RowCount Then
                            .RowCount += 100
                        End If
                        ' The three records ride on cell tags (header on 코드, order line on 명칭 and
                        ' 구분, admission and room on 일투), so the grid row carries everything read
                        ' for it.
                        .Cells(iRow2, .Columns("코드").Index).Tag = myJrR
                        .Cells(iRow2, .Columns("명칭").Index).Tag = myJyR
                        .Cells(iRow2, .Columns("일투").Index).Tag = myBsR

                        ' Without a room history row dated on or before the order, bscode is empty
                        ' and the room shows 미등록.
                        If myBsR.Bscode = "" Then
                            .Cells(iRow2, .Columns("병실").Index).Value = "미등록"
                        Else
                            .Cells(iRow2, .Columns("병실").Index).Value = Bstrim(myBsR.Bscode, 1)
                        End If

                        ' Shades the columns from the first through 용법 with this patient's
                        ' alternating colour; Nothing leaves them uncoloured.
                        .Cells(iRow2, 0, iRow2, .Columns("용법").Index).BackColor = color1

                        ' The date is written only on the first row of each date within a patient,
                        ' because 이전날짜 is cleared at every patient change.
                        If 이전날짜 <> myJrR.Ymd Then
                            .Cells(iRow2, .Columns("일자").Index).Value = cspModCommon.modCommon.sFormat(myJrR.Ymd, "0000-00-00")
                            이전날짜 = myJrR.Ymd
                        End If

                        .Cells(iRow2, .Columns("차트번호").Index).Value = myJrR.Chart
                        .Cells(iRow2, .Columns("수진자").Index).Value = myJrR.Suname
                        .Cells(iRow2, .Columns("성/나이").Index).Value = myJrR.Sex & "/" & myJrR.Age
                        .Cells(iRow2, .Columns("코드").Index).Value = myJyR.ysCode

                        ' [Pulv] is prefixed for hCode 03 lines when the header's Pulv flag is 1
                        ' and the line is not marked NotPulv.
                        .Cells(iRow2, .Columns("명칭").Index).Value = IIf((myJyR.hCode = "03" AndAlso myJrR.Pulv = "1") And myJyR.NotPulv <> "1", "[Pulv]", "") & myJyR.Myung

                        .Cells(iRow2, .Columns("G").Index).Value = myJyR.Gu
                        ' Gu "8" is shown in bold red; every other value is shown in regular
                        ' black.
                        If myJyR.Gu = "8" Then
                            .Cells(iRow2, .Columns("G").Index).Font = New Font("gulim", 9, FontStyle.Bold)
                            .Cells(iRow2, .Columns("G").Index).ForeColor = Color.Red
                        Else
                            .Cells(iRow2, .Columns("G").Index).Font = New Font("gulim", 9, FontStyle.Regular)
                            .Cells(iRow2, .Columns("G").Index).ForeColor = Color.Black
                        End If

                        ' Shows four decimals with grouping, so 1.5 becomes 1.5000 and 1234
                        ' becomes 1,234.0000.
                        .Cells(iRow2, .Columns("일투").Index).Value = Format(myJyR.Ilto, "#,##0.0000")
                        .Cells(iRow2, .Columns("D").Index).Value = myJyR.Haesu
                        .Cells(iRow2, .Columns("용법").Index).Value = cspModCommon.clsPA.GetYongbupNameDicBr(dbr, myJyR.hCode, myJyR.Yongbup, myJyR.Wecode, Hanbang)

                        ' gubun is replaced by its display text. The same jyRecord is also put on
                        ' the 구분 tag, so that tag holds the converted value.
                        myJyR.gubun = cspModCommon.EMR인증.JyGubun.GetText(myJyR.gubun, Nothing, myJyR.hCode, myJyR.mCode, myJyR.ysCode)

                        .Cells(iRow2, .Columns("구분").Index).Value = myJyR.gubun
                        .Cells(iRow2, .Columns("구분").Index).Tag = myJyR
                        ' di orders get the ToosukOrder colour in this cell, overriding the
                        ' patient shading.
                        .Cells(iRow2, .Columns("구분").Index).BackColor = If(myJyR.JGubun = "di", cspModCommon.ClickColor.ToosukOrder, color1)

                        .Cells(iRow2, .Columns("참고사항").Index).Value = myJyR.Chamgo
                        ' An eight-digit yyyyMMdd order day is shown with hyphens through Val and
                        ' the 0000-00-00 mask; a blank value stays blank.
                        .Cells(iRow2, .Columns("오더일자").Index).Value = IIf(Trim(myJyR.OrderDay) <> "", Format(Val(myJyR.OrderDay), "0000-00-00"), "")
                        .Cells(iRow2, .Columns("처방의").Index).Value = Find.GetModel(myJyR.Jinchal, myJrR.Ymd).name

                        .Cells(iRow2, .Columns("처방일시").Index).Value = cspModCommon.modCommon.getDate(myJyR.Etc2, Date.MinValue).ToString("yyyy-MM-dd HH:mm:ss")

                        ' Slots are indexed 1 to 6; element 0 is allocated but not read by the
                        ' slot loop.
                        Dim PaTime(6) As TimeStampRecord

                        '2020-10-20 전진단처방전 1회 투약으로 고침.
                        If 전진단약목록.Contains(myJyR.ysCode) Then myJyR.Haesu = 1

                        ' TimeStamp fills PaTime from usage, dose count, acting time and the
                        ' lookups. The row and PaTime then go to mdRead2, whose ModuAuto, ModuUser
                        ' and ModuDup results are written to the mdAuto, mdUser and mdDup columns.
                        clsPA.TimeStamp(PaTime, myJyR.hCode, myJyR.Haesu, myJyR.Yongbup, Hanbang, myJyR.ActingTime, myJyR.ysCode, dYs2, kt2, dbr)

                        Dim ModuAuto As Integer = 0
                        Dim ModuDup As Integer = 0
                        Dim ModuUser As String = Nothing

                        mdRead2(iRow, myJyR.Haesu, myJyR.Yongbup, PaTime, ModuDup, ModuUser, ModuAuto, Hanbang)
                        .Cells(iRow2, .Columns("mdAuto").Index).Value = ModuAuto
                        .Cells(iRow2, .Columns("mdUser").Index).Value = ModuUser
                        .Cells(iRow2, .Columns("mdDup").Index).Value = ModuDup


                        ' JusaTime is True only when the time window survived validation.
                        ' JusaPrint starts True when there is no window and, with a window,
                        ' becomes True only if some slot falls inside it.
                        Dim jusadc As Boolean = IIf(myJyR.DC = "1", True, False)
                        Dim JusaTime = (시간검색시작 <> "" And 시간검색종료 <> "")
                        Dim JusaPrint As Boolean = IIf(시간검색시작 = "" And 시간검색종료 = "", True, False)
                        ' ModuList locks or unlocks one slot's check cell, T1 to T6, on the
                        ' current row.
                        Dim ModuList = Sub(colNo As Integer, isLocked As Boolean)
                                           .Cells(iRow2, .Columns("T" & CStr(colNo)).Index).Locked = isLocked
                                       End Sub

                        ' With a window active, every slot cell from T1 through Time6 starts
                        ' locked with white text, so only in-range slots, unlocked and blackened
                        ' below, are readable and editable.
                        If JusaTime Then
                            .Cells(iRow2, .Columns("T1").Index, iRow2, .Columns("Time6").Index).ForeColor = Color.White
                            .Cells(iRow2, .Columns("T1").Index, iRow2, .Columns("Time6").Index).Locked = True
                        Else
                            .Cells(iRow2, .Columns("T1").Index, iRow2, .Columns("Time6").Index).Locked = False
                        End If

                        ' For lines whose DC is "1", each slot's check cell is locked before its
                        ' state is drawn; under a time window an in-range slot is unlocked again
                        ' below.
                        For ti As Integer = 1 To 6
                            If jusadc = True Then
                                ModuList(ti, jusadc)
                            End If

                            ' A slot counts only when its time parses as a date; the window test
                            ' then compares the raw time strings, not parsed times.
                            If IsDate(Trim(PaTime(ti).tTime)) Then
                                Dim chuga2Bool = False
                                If (JusaTime = True AndAlso 시간검색시작 <= PaTime(ti).tTime) And 시간검색종료 >= PaTime(ti).tTime Then
                                    chuga2Bool = True
                                End If
                                If chuga2Bool = True Then
                                    JusaPrint = True
                                End If
                                If JusaTime = True Then
                                    If chuga2Bool = True Then

                                        .Cells(iRow2, .Columns("T" & CStr(ti)).Index).CellType = 시간체크활성
                                    Else
                                        .Cells(iRow2, .Columns("T" & CStr(ti)).Index).CellType = 시간체크범위외
                                    End If
                                Else
                                    .Cells(iRow2, .Columns("T" & CStr(ti)).Index).CellType = 시간체크활성
                                End If
                                .Cells(iRow2, .Columns("Time" & CStr(ti)).Index).Value = Format(CDate(Trim(PaTime(ti).tTime)), "HH:mm")
                                .Cells(iRow2, .Columns("Nurse" & CStr(ti)).Index).Value = PaTime(ti).User
                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index).Tag = Val(PaTime(ti).Chk)
                                .Cells(iRow2, .Columns("Time" & CStr(ti)).Index).Tag = PaTime(ti).tTime
                                .Cells(iRow2, .Columns("Nurse" & CStr(ti)).Index).Tag = PaTime(ti).User
                                ' Chk 1 or 2 marks the slot checked and shades its check, time and
                                ' nurse cells (three adjacent columns) light green; any other
                                ' value shades them light red. With a window, only in-range slots
                                ' get this shading.
                                Select Case Val(PaTime(ti).Chk)
                                    Case 1, 2
                                        .Cells(iRow2, .Columns("T" & CStr(ti)).Index).Value = Val(PaTime(ti).Chk)
                                        If JusaTime = True Then
                                            If chuga2Bool = True Then
                                                .Cells(iRow2, .Columns("Time" & CStr(ti)).Index).ForeColor = Color.Black
                                                .Cells(iRow2, .Columns("Nurse" & CStr(ti)).Index).ForeColor = Color.Black
                                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index, iRow2, .Columns("T" & CStr(ti)).Index + 2).BackColor = Color.FromArgb(200, 255, 200)
                                                ModuList(ti, False)
                                            End If
                                        Else
                                            .Cells(iRow2, .Columns("T" & CStr(ti)).Index, iRow2, .Columns("T" & CStr(ti)).Index + 2).BackColor = Color.FromArgb(200, 255, 200)
                                        End If
                                    Case Else
                                        If JusaTime = True Then
                                            If chuga2Bool = True Then
                                                .Cells(iRow2, .Columns("Time" & CStr(ti)).Index).ForeColor = Color.Black
                                                .Cells(iRow2, .Columns("Nurse" & CStr(ti)).Index).ForeColor = Color.Black
                                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index, iRow2, .Columns("T" & CStr(ti)).Index + 2).BackColor = Color.FromArgb(255, 200, 200)
                                                ModuList(ti, False)
                                            End If
                                        Else
                                            .Cells(iRow2, .Columns("T" & CStr(ti)).Index, iRow2, .Columns("T" & CStr(ti)).Index + 2).BackColor = Color.FromArgb(255, 200, 200)
                                        End If
                                End Select
                            Else
                                ' A slot without a valid time is reset to an unchecked, empty
                                ' state, with value and tag 0.
                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index).CellType = 시간체크없음
                                .Cells(iRow2, .Columns("Nurse" & CStr(ti)).Index).Value = Nothing
                                .Cells(iRow2, .Columns("Time" & CStr(ti)).Index).Value = Nothing
                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index).Value = 0
                                .Cells(iRow2, .Columns("T" & CStr(ti)).Index).Tag = 0
                            End If
                        Next


                        ' With a window active, an order with no slot inside it is removed, and
                        ' iRow2 steps back so the next order reuses that row.
                        If JusaPrint = False Then
                            .RemoveRows(iRow2, 1)
                            iRow2 -= 1
                        End If
                    Next

                    ' Trims the surplus from the 100-row growth down to the last row holding data;
                    ' when every row was removed, this leaves the sheet empty.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    ' Chart-based spans are applied only after all rows are final, since the
                    ' removals above shift row positions.
                    frmPickup.SpreadSpanFromChart(sprActing.Sheets(0))
                End With
                .ResumeLayout()
            End With
        End If

        dt.Dispose()

        '처방전 선택된 경우에 사이즈 조정
        ActingColumnSet()

        ' Buttons come back only after the column sizing, ending the disabled period begun before
        ' the query build.
        ButtonEnabled(True)

        Return True
    End Function
End Class
