' Fills the pickup grid from the form's filters. ListLoad copies the filters into _searchRecord
' and then works through the date range one day at a time. For each day it builds a MySQL query
' against that month's jr/jy tables, joined to it, ich and the latest bsh bed code, and collects
' the mapped PickupModel rows. The rows are merged by GroupKey into one entry per order, with a
' summed total and its list of dates, then filtered by order type, sorted and written to
' spr_Pickup. Orders that jyReduceChk reports as reduced get a collapsible node, followed by an
' original-dose row and one row per reduction. The grid is cleared and the DC column layout set
' before the permission and Saup checks, but the panel and button lock only start after them, so
' those early returns have nothing to restore.
Option Strict Off
Option Explicit On

Imports cspModComSpread
Imports cspModCommon
Imports cspModels
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class frmPickup
	Inherits DevComponents.DotNetBar.OfficeForm
    ''' <summary>
    ''' Returns False when the user lacks 조회 rights, when Saup is not numeric, or when no day yields
    ''' a row. Otherwise it returns True, even if the 01/02 order-type filter leaves nothing to
    ''' draw.
    ''' </summary>
    Private Function ListLoad() As Boolean
        'frmPickup과 frmPickupDC 같이사용함
        _searchRecord.DcPickup = chkDC.Checked

        Dim iRow As Integer
        Dim MyColor As Color = Color.White

        With spr_Pickup.Sheets(0)
            ' Clearing the rows first means any early return leaves an empty grid, not the
            ' previous result.
            spr_Pickup.Sheets(0).RowCount = 0

            .Columns("D/C").Visible = False

            ' DC mode swaps the P column for DCP and shows the DC pickup user/time columns. The
            ' 접수자/접수일시 columns are reused for the DC user and time, hence the relabelling below.
            If chkDC.Checked = True Then
                .Columns("P").Visible = False
                .Columns("DCP").Visible = True
                .Columns("DC픽업유저").Visible = True
                .Columns("DC픽업일시").Visible = True
            Else
                .Columns("P").Visible = True
                .Columns("DCP").Visible = False
                .Columns("DC픽업유저").Visible = False
                .Columns("DC픽업일시").Visible = False
            End If

            .Columns("접수자").Label = IIf(chkDC.Checked = True, "DCUser", "접수자")
            .Columns("접수일시").Label = IIf(chkDC.Checked = True, "DC일시", "접수일시")
        End With

        Dim sDate As String
        Dim chkOrderDay As Boolean = Me.chkOrderDay.Checked

        If Trim(CurrentUser.aSelect) <> "1" Then
            Msg(CurrentUser.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        If IsNumeric(Saup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' Both bounds are yyyyMMdd strings. The day loop compares its formatted date with Eymd as
        ' text, which orders correctly because the width is fixed.
        _searchRecord.Symd = Format(dtiSymd.Value, "yyyyMMdd")
        _searchRecord.Eymd = Format(EndDateInput.Value, "yyyyMMdd")

        ' sDate keeps the chosen end date. With chkOrderDay the loop end moves to endDateSeek's
        ' result, while the jy_orderday condition still uses sDate as its upper bound, so the two
        ' ranges can differ.
        sDate = _searchRecord.Eymd
        If chkOrderDay Then
            _searchRecord.Eymd = endDateSeek(EndDateInput.Value)
        End If

        Select Case True
            Case optOk0.Checked : _searchRecord.ChkGubun = "전체"
            Case optOk1.Checked : _searchRecord.ChkGubun = "처리"
            Case optOk2.Checked : _searchRecord.ChkGubun = "미처리"
        End Select

        _searchRecord.Station = Strings.Left(cmbWard.Text, 2)

        Dim stationList As String

        stationList = ""
        ' If cmbWard2 starts with a nonzero three-character code, that code alone becomes
        ' stationList. Otherwise a ward below 1 is stored as "00" and leaves stationList empty, so
        ' no bed-code filter is added. stationList is inserted into the IN ( ) clause verbatim.
        If Val(Strings.Left(cmbWard2.Text, 3)) = 0 Then
            If Val(_searchRecord.Station) < 1 Then
                _searchRecord.Station = "00"
            Else
                stationList = stationSeek(_searchRecord.Station)
            End If
        Else
            stationList = Strings.Left(cmbWard2.Text, 3)
        End If

        ' With none of the three boxes checked, orderGubun stays empty and, like "0", adds no
        ' jy_etc15 condition.
        Dim orderGubun As String = ""
        Select Case True
            Case chkAllOrder.Checked : orderGubun = "0"
            Case chkOrder.Checked : orderGubun = "1"
            Case chkOnlyAddOrder.Checked : orderGubun = "2"
        End Select

        ' Both later returns re-enable the buttons and hide this panel.
        ButtonEnabled(False)

        Panel_Show(Me, pnlSave, "조회중 입니다." & vbCrLf & "잠시만 기다려주세요.")

        Dim sBunryu As String = ""
        Dim aBunryu As New List(Of String)

        ' Each checked type adds one parenthesised jy_hcode condition. They are OR-joined and
        ' wrapped in a single AND ( ) below, so checking none removes the type filter instead of
        ' matching nothing.
        If chkType1.Checked Then
            aBunryu.Add("( jy_hcode = '03' AND jy_wecode <> '' )")
        End If
        If chkType2.Checked Then
            aBunryu.Add("( jy_hcode = '04' AND jy_wecode <> '' )")
        End If
        If chkType3.Checked Then
            aBunryu.Add("( jy_hcode = '08' )")
        End If
        If chkType4.Checked Then
            aBunryu.Add("( jy_hcode = '09' )")
        End If
        If chkType5.Checked Then
            aBunryu.Add("( jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' )")
        End If
        If chkType6.Checked Then
            aBunryu.Add("( jy_hcode = '06' )")
        End If

        If aBunryu.Count > 0 Then
            sBunryu = Join(aBunryu.ToArray(), " OR ")
        End If

        Dim sGroup As String = csCombo.SelectedValue(cmbGroup, 0)
        Dim sJinchal As String = Strings.Left(cmbJinchal.Text, 2)

        Dim Sil_s As String = csCombo.SelectedValue(cmbSil_s, 0)
        Dim Sil_e As String = csCombo.SelectedValue(cmbSil_e, 0)
        Dim Chart As String = txtChart.Tag
        ' The yscode is the text before the first double space in the combo; an empty result adds
        ' no code filter.
        Dim Ysname As String = Trim(Split(cmbYsCode.Text, "  ")(0))

        Dim dtYmd As Date = dtiSymd.Value
        Dim msgSql As New System.Text.StringBuilder

        Dim createjrjy As New List(Of String)
        ' Collects mapped rows from every day before any grouping or drawing happens.
        Dim result = New List(Of PickupModel)

        ' Runs once per calendar day starting at the start date, and as a post-test loop it runs
        ' at least once. Example: a three-day range that crosses a month boundary runs three
        ' queries; the first day uses the earlier month's jr/jy pair and the other two use the
        ' later month's pair.
        Do
            Dim ym As String = Format(dtYmd, "yyyyMM")

            Dim jrName As String = $"jr{ym}" ' jr은 개인/건강보험등
            Dim jyName As String = $"jy{ym}" ' jy은 오더 내용

            ' Days whose month tables are missing are skipped without a message. createjrjy
            ' ensures TableCreate runs only once per month, using the h-prefixed template when
            ' Hanbang is set.
            If TableManagement.Instance.Exists(DBName, jrName) AndAlso TableManagement.Instance.Exists(DBName, jyName) Then

                If Not createjrjy.Contains(ym) Then
                    createjrjy.Add(ym)

                    modCommon.TableCreate(modCommon.myCon, $"{If(Hanbang = True, "h", "")}jinryo", DBName, jrName)
                    modCommon.TableCreate(modCommon.myCon, $"{If(Hanbang = True, "h", "")}jinryo", DBName, jyName)
                End If

                ' Column order matters for the mapping below. The jr_ columns fill Jinryo.Jr,
                ' jy_auto onward fills Jinryo.Jy, and it_ibymd onward fills PickupSubModel. An
                ' empty jy_bs is read back as '0'.
                Dim selectQuery As String = $"SELECT
        jr_auto, jr_chart, jr_suname, jr_ymd, jr_pulv, jr_sex, jr_age, 
        jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_chongto, jy_ordernumber, jy_dc, jy_bilto,
        jy_yongbup, jy_chamgo, jy_hcode, jy_mcode, CASE WHEN jy_bs = '' THEN '0' ELSE jy_bs END jy_bs, jy_orderday, jy_etc25, 
        jy_etc5, jy_dcuser, jy_dcdate, jy_etc11, jy_etc15, jy_etc30, jy_notpulv, jy_jgubun, jy_dup "
                ' Hanbang adds its extra order columns inside the Jy part, ahead of it_ibymd.
                If Hanbang = True Then
                    selectQuery += $", jy_basis, jy_secode, jy_chim, jy_hyul1, jy_hyul2, jy_hyul3"
                End If
                ' bscode is taken from the newest bsh row for the chart whose bsh_ibymd is not
                ' after the admission date and whose bsh_ymd is not after the visit day. It is
                ' NULL when no such row exists.
                selectQuery += $", it_ibymd,
        (SELECT bsh_bscode FROM {modCommon.WSREC.DBDir}.bsh WHERE bsh_chart = it_chart AND bsh_ibymd <= it_ibymd AND bsh_ymd <= jr_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode"
                ' Each query covers a single jr_ymd day. ch_endymd <= '' holds only for an empty
                ' end date, so an ich row qualifies when it has no end or ends on or after the
                ' order day. ch_kwamok separates Hanbang ('80' and above) from the rest.
                selectQuery += $"
      FROM {jrName}
      INNER JOIN {jyName}
      ON jr_saup = jy_saup AND jr_weibgu = jy_weibgu AND jr_chart = jy_chart AND jr_yuhyung = jy_yuhyung AND jr_jinchal = jy_jinchal AND jr_ymd = jy_ymd  AND jr_auto = jy_jrauto
      INNER JOIN {modCommon.WSREC.DBDir}.it
      ON it_chart = jr_chart
      INNER JOIN {modCommon.WSREC.DBDir}.ich
      ON ch_chart = it_chart AND ch_ibymd = it_ibymd
      WHERE jr_saup = '{Saup}'
      And jr_weibgu = '1'
      And jr_ymd = '{dtYmd:yyyyMMdd}'
      AND jr_dc <> '1'
      AND jy_gu <> 'M'
      AND it_ibymd <= jy_ymd
      AND ch_startymd <= jy_ymd
      AND (ch_endymd <= '' OR (ch_endymd >= jy_ymd AND ch_endymd <> ''))
      AND ch_kwamok  {(If(Hanbang, ">=", "<"))} '80'"

                ' When the patient-state filter is active, only charts returned for Eymd are read.
                If _patStateManager.ExistingChecked() Then
                    Dim charts As IEnumerable(Of String) = _patStateManager.GetCharts(_searchRecord.Eymd)
                    selectQuery &= $"{vbCrLf}AND jr_chart IN ('{String.Join("','", charts)}')"
                End If

                If Chart <> "" Then
                    selectQuery &= $"{vbCrLf}And jr_chart = '{MySqlHelper.EscapeString(Chart)}' "
                End If

                ' Unless JisiPickup is "Y", orders without a yscode are left out.
                If Not WSREC.JisiPickup = "Y" Then
                    selectQuery &= $"{vbCrLf}AND jy_yscode <> '' "
                End If
                If Not Trim(Ysname) = "" Then
                    selectQuery &= $"{vbCrLf}AND jy_yscode = '{MySqlHelper.EscapeString(Ysname)}' "
                End If

                If Not sBunryu = "" Then
                    selectQuery &= $"{vbCrLf}AND ({sBunryu}) "
                End If

                ' 처리 keeps jy_bs 1 and 2 and 미처리 keeps everything else. The exception is DC pickup
                ' mode without ByEntryAlwaysShowDC: there both 미처리 and 전체 instead require jy_bs
                ' other than '0'.
                Select Case _searchRecord.ChkGubun
                    Case "처리"
                        selectQuery &= $"{vbCrLf}AND jy_bs IN ('1', '2') "
                    Case "미처리"
                        If WSREC.ByEntryAlwaysShowDC = True Then
                            selectQuery &= $"{vbCrLf}AND jy_bs NOT IN ('1', '2') "
                        ElseIf _searchRecord.DcPickup = True Then ' AlwaysDC
                            ' The leading space keeps the clause separated even without vbCrLf.
                            selectQuery &= " AND jy_bs <> '0' "
                        Else
                            selectQuery &= $"{vbCrLf}AND jy_bs NOT IN ('1', '2') "
                        End If
                    Case "전체"
                        If WSREC.ByEntryAlwaysShowDC = False And _searchRecord.DcPickup = True Then ' AlwaysDC
                            selectQuery &= " AND jy_bs <> '0' "
                        End If
                End Select

                ' In DC pickup mode only discontinued lines (jy_dc '1') are read, and jy_etc11 =
                ' '1' separates processed from unprocessed. Otherwise discontinued lines are
                ' excluded.
                If _searchRecord.DcPickup Then
                    selectQuery &= $"{vbCrLf}AND jy_dc = '1' "
                    If _searchRecord.ChkGubun = "처리" Then
                        selectQuery &= " AND jy_etc11 = '1' "
                    ElseIf _searchRecord.ChkGubun = "미처리" Then
                        selectQuery &= " AND jy_etc11 <> '1' "
                    End If
                Else
                    selectQuery &= $"{vbCrLf}AND jy_dc <> '1' "
                End If

                ' Order-day range runs from Symd to the original end date, not the extended loop
                ' end.
                If chkOrderDay Then
                    selectQuery &= $"{vbCrLf}AND jy_orderday >= '{_searchRecord.Symd}' AND jy_orderday <= '{sDate}' "
                End If

                If Val(sGroup) > 0 Then
                    selectQuery &= $"{vbCrLf}AND it_group = '{sGroup}' "
                End If

                If Val(sJinchal) > 0 Then
                    selectQuery &= $"{vbCrLf}AND jr_jinchal = '{sJinchal}' "
                End If

                ' Grouping by jy_auto collapses duplicates that the it and ich joins can produce,
                ' leaving one row per order line.
                selectQuery &= $"{vbCrLf}GROUP BY jy_auto "

                ' HAVING 1=1 lets each later condition start with AND. These filters sit in HAVING
                ' because bscode is a select-list alias, which MySQL allows there but not in
                ' WHERE.
                selectQuery &= $"{vbCrLf}HAVING 1=1 "
                If Not Trim(stationList) = "" Then
                    selectQuery &= $"{vbCrLf}AND LEFT(bscode, 3) IN ( {stationList} ) "
                End If
                ' Characters 4 to 7 of bscode, after the three-character station, are compared as
                ' text against the range, and only when both ends are chosen.
                If Not Sil_s = "" AndAlso Not Sil_e = "" Then
                    selectQuery &= $"{vbCrLf}AND MID(bscode, 4, 4) >= '{Sil_s}' AND MID(bscode, 4, 4) <= '{Sil_e}'"
                End If

                ' jy_etc15 below '1' versus '1' and above separates the two order choices; "0"
                ' adds nothing.
                Select Case orderGubun
                    Case "1"
                        selectQuery &= $"{vbCrLf}AND jy_etc15 < '1' "
                    Case "2"
                        selectQuery &= $"{vbCrLf}AND jy_etc15 >= '1' "
                End Select
                DapperMapper.SetTypeMap(GetType(PickupModel))
                DapperMapper.SetTypeMap(GetType(PickupSubModel))
                ' The lambda combines the three mapped parts of each row into one PickupModel. The
                ' last argument names the first column of the Jy part and of the sub-model part.
                Dim queryResult = DpQuery(Of Jinryo.Jr, Jinryo.Jy, PickupSubModel, PickupModel)(modCommon.myCon, selectQuery,
                Function(jr, jy, pickSub) New PickupModel With
                                   {.Record = jr,
                                    .Order = jy,
                                    .PickSub = pickSub}, Nothing, Me.DBName, "jy_auto, it_ibymd")
                result.AddRange(queryResult)
            End If

            ' Stops once the next day formats past Eymd.
            dtYmd = dtYmd.AddDays(1)
        Loop Until Format(dtYmd, "yyyyMMdd") > _searchRecord.Eymd


        ' Nothing matched on any day: restore the UI and leave the already-cleared grid empty.
        If result.Count = 0 Then
            Panel_Hide(pnlSave)
            ButtonEnabled(True)

            Return False
        End If
        ' Rows are merged by GroupKey. The distinct ymd|jrAuto|jyAuto keys are sorted and
        ' comma-joined, Chongto is summed, and the first member supplies the shown record, order
        ' and sub model. Example: one order found on three days becomes one entry with three keys
        ' and the three totals added. The query is deferred, so it is recomputed each time x is
        ' enumerated.
        Dim x = result.GroupBy(Function(m) m.GroupKey) _
                     .[Select](Function(grp)
                                   Dim yscodes = New HashSet(Of String)(grp.[Select](Function(m) $"{m.Record.Ymd}|{m.Record.Auto}|{m.Order.Auto}"))
                                   Dim ymdautolist = String.Join(",", yscodes.OrderBy(Function(s) s))
                                   Dim totalChongto = grp.Select(Function(m) m.Order.Chongto).Sum()
                                   Dim first = grp.First()
                                   Return New With {.Jr = first.Record, .Jy = first.Order, first.PickSub, ymdautolist, .sumChongto = totalChongto}
                               End Function)

        Dim searchGubun As String = ""
        ' The order-type filter applies only while its combo is visible. "01" drops Jgubun "di",
        ' "02" keeps only "di", and anything else keeps all.
        If cmbSearchGubun.Visible = True Then
            searchGubun = Strings.Left(cmbSearchGubun?.SelectedItem.ToString(), 2)
        End If

        Select Case searchGubun
            Case "01" : x = x.Where(Function(m) m.Jy.Jgubun <> "di")
            Case "02" : x = x.Where(Function(m) m.Jy.Jgubun = "di")
        End Select

        ' With no sort option checked, entries stay in grouping order.
        Select Case True
            Case optSort0.Checked
                x = x.OrderBy(Function(m) m.PickSub.BsCode).
                      ThenBy(Function(m) m.Jr.Chart).
                      ThenBy(Function(m) m.Jy.Dup).
                      ThenBy(Function(m) m.Jy.Hcode).
                      ThenBy(Function(m) m.Jy.Yscode)
            Case optSort1.Checked
                x = x.OrderBy(Function(m) m.Jr.Chart).
                          ThenBy(Function(m) m.PickSub.BsCode).
                          ThenBy(Function(m) m.Jy.Dup).
                          ThenBy(Function(m) m.Jy.Hcode).
                          ThenBy(Function(m) m.Jy.Yscode)
            Case optSort2.Checked
                x = x.OrderBy(Function(m) m.Jr.Suname).
                     ThenBy(Function(m) m.Jr.Chart).
                     ThenBy(Function(m) m.PickSub.BsCode).
                     ThenBy(Function(m) m.Jy.Dup).
                     ThenBy(Function(m) m.Jy.Hcode).
                     ThenBy(Function(m) m.Jy.Yscode)
        End Select

        ' dic holds reduction entries keyed by lastIndex, which counts the reduced orders drawn so
        ' far.
        Dim dic As New Dictionary(Of Integer, List(Of jyrData))

        Dim lastIndex As Integer = 0
        Dim dcList As New List(Of jyrData)

        If x.Any Then
            With spr_Pickup.Sheets(0)
                Dim beforeBsCode As String = ""
                ' Starts at -1 so the first increment gives row 0.
                Dim rowIndex As Integer = -1

                For Each x1 In x
                    Dim jr As Jinryo.Jr = x1.Jr
                    Dim jy As Jinryo.Jy = x1.Jy
                    Dim pick As PickupSubModel = x1.PickSub
                    ' Saup and the admission date from the sub model are set on the record before
                    ' the patient-state check, which keys on chart and admission date.
                    jr.Saup = Saup
                    jr.Ibymd = pick.IbYmd
                    If Not _patStateManager.ExistingChart(jr.Chart, jr.Ibymd) Then Continue For ' 제외된 환자 처리및 제외 내역에서 환자 뺏을 때

                    ' When 수납마감 is in use, users whose Part is "8" do not see rows for which
                    ' GetCheckMsg returns a message.
                    If BaseListR.수납마감.사용 Then
                        If CurrentUser.Part = "8" Then
                            If Not PStatusData.GetCheckMsg(CurrentUser, jr.Saup, jr.Chart, "1", jr.Ymd, NursingState.Ibymd) = "" Then Continue For
                        End If
                    End If

                    Dim sEtc5 As String = jy.Etc5
                    Dim dcUser As String = ""
                    Dim dcDate As String = ""

                    Dim dcCancelUser As String = ""
                    Dim dcCancelDate As String = ""

                    ' In DC mode the user and time come from Dcuser/Dcdate, and Etc30 holds the
                    ' cancel user and time separated by '/'. Otherwise Etc5 holds the user and
                    ' time separated by a tab and is used only when both parts are present.
                    If chkDC.Checked Then
                        dcUser = jy.Dcuser
                        dcDate = jy.Dcdate
                        If Trim(jy.Etc30) <> "" Then
                            Dim cancelInfo As String() = Split(jy.Etc30, "/")
                            dcCancelUser = cancelInfo(0)
                            dcCancelDate = cancelInfo(1)
                        End If
                    ElseIf Trim(sEtc5) <> "" Then
                        Dim etc5Info As String() = Split(sEtc5, vbTab)
                        If UBound(etc5Info) > 0 Then
                            dcUser = etc5Info(0)
                            dcDate = etc5Info(1)
                        End If
                    End If

                    Dim etc11 As String = jy.Etc11 ' 처리구분

                    Dim ymdautolists = Split(x1.ymdautolist, ",")
                    Dim ymdList As New List(Of String)

                    ' Rows are added in blocks of 1500 and trimmed to the last row with data after
                    ' the loop.
                    rowIndex += 1
                    If rowIndex >= .RowCount Then .RowCount += 1500

                    ' The shade flips between white and light pink whenever chart plus bed code
                    ' differs from the previous row. Consecutive rows for the same patient in the
                    ' same bed therefore share a colour, and the first row stays white.
                    Dim bschartCode As String = jr.Chart & x1.PickSub.BsCode

                    ' 처방 기간동안 병실이 변경된 경우 음영구분 설정
                    If rowIndex > 0 Then
                        If beforeBsCode <> bschartCode Then
                            MyColor = If(MyColor = Color.White, Color.FromArgb(255, 225, 255), Color.White)
                        End If
                    End If
                    beforeBsCode = bschartCode

                    .Cells(rowIndex, 0, rowIndex, .ColumnCount - 1).BackColor = MyColor

                    ' A missing bed code is shown as 미등록; otherwise it is shown through Bstrim.
                    If pick.BsCode = "" Then
                        .Cells(rowIndex, .Columns("병실").Index).Value = "미등록"
                    Else
                        .Cells(rowIndex, .Columns("병실").Index).Value = Bstrim(pick.BsCode, 1)
                    End If

                    .Cells(rowIndex, .Columns("차트번호").Index).Value = jr.Chart
                    .Cells(rowIndex, .Columns("수진자").Index).Value = jr.Suname
                    .Cells(rowIndex, .Columns("성/나이").Index).Value = jr.Sex & "/" & jr.Age

                    .Cells(rowIndex, .Columns("코드").Index).Value = jy.Yscode
                    ' Adds the [Pulv] prefix only for hcode 03 when the record's Pulv is "1" and
                    ' the order's Notpulv is not "1".
                    .Cells(rowIndex, .Columns("명칭").Index).Value = IIf((jy.Hcode = "03" AndAlso jr.Pulv = "1") And jy.Notpulv <> "1", "[Pulv]", "") & jy.Myung
                    .Cells(rowIndex, .Columns("일투").Index).Value = Format(jy.Ilto, "#,##0.0000")
                    .Cells(rowIndex, .Columns("D").Index).Value = jy.Haesu
                    .Cells(rowIndex, .Columns("총").Index).Value = x1.sumChongto
                    .Cells(rowIndex, .Columns("용법").Index).Value = jy.Yongbup

                    ' Etc25 is replaced by its display text before the order object is stored in
                    ' the 구분 cell's Tag, so the Tag carries that text as well.
                    jy.Etc25 = EMR인증.JyGubun.GetText(jy.Etc25, Nothing, jy.Hcode, jy.Mcode, jy.Yscode)
                    .Cells(rowIndex, .Columns("구분").Index).Value = jy.Etc25
                    .Cells(rowIndex, .Columns("구분").Index).Tag = jy
                    .Cells(rowIndex, .Columns("구분").Index).BackColor = If(jy.Jgubun = "di", ClickColor.ToosukOrder, MyColor)

                    .Cells(rowIndex, .Columns("참고사항").Index).Value = jy.Chamgo
                    ' P shows jy_bs as a number, and its Tag holds the same loaded value
                    ' separately from Value. DCP shows 1 only when jy_bs is 1 and jy_etc11 is '1';
                    ' otherwise it shows 0.
                    .Cells(rowIndex, .Columns("P").Index).Value = Val(jy.Bs)

                    If Val(jy.Bs) = 1 AndAlso jy.Etc11 = "1" Then
                        .Cells(rowIndex, .Columns("DCP").Index).Value = Val(jy.Bs)
                    Else
                        .Cells(rowIndex, .Columns("DCP").Index).Value = 0
                    End If

                    .Cells(rowIndex, .Columns("P").Index).Tag = Val(jy.Bs)

                    ' A positive etc11 is shown as the code followed by the name from
                    ' dcIndexNameSeek; otherwise the cell stays blank.
                    .Cells(rowIndex, .Columns("D/C").Index).Value = IIf(Val(etc11) > 0, etc11 & Space(1) & dcIndexNameSeek(etc11), "")
                    ' An eight-digit yyyyMMdd value is printed with dashes after the year and
                    ' month digits.
                    .Cells(rowIndex, .Columns("오더일자").Index).Value = IIf(Trim(jy.Orderday) <> "", Format(Val(jy.Orderday), "0000-00-00"), "")

                    jy.Jrauto = jr.Auto
                    ' A group always has at least one member, so this list has at least one entry.
                    ' Each ymd|jrAuto|jyAuto entry becomes ymd,jrAuto,jyAuto in the 오더일자 Tag, and
                    ' entries that do not form a valid date are dropped.
                    If ymdautolists.Length > 0 Then
                        Dim al As New List(Of String)

                        Dim mDate As String
                        Dim mAutoCode As Integer
                        For Each s In ymdautolists
                            Dim yycc = Split(s, "|")
                            mDate = Trim(yycc(0))
                            mAutoCode = CInt(Val(yycc(1)))
                            Dim mAuto As Integer = CInt(Val(yycc(2)))
                            Dim mYmd As String = Format(Val(mDate), "0000-00-00")

                            If IsDate(mYmd) Then
                                ymdList.Add(mYmd)

                                al.Add(mDate & "," & mAutoCode & "," & mAuto)
                            End If
                        Next
                        .Cells(rowIndex, .Columns("오더일자").Index).Tag = al

                        ' The Tag lists every date on its own line. Because yyyy-MM-dd strings
                        ' compare in date order, the string Min and Max give the earliest and
                        ' latest day: a single day shows alone, otherwise the cell shows min~max.
                        .Cells(rowIndex, .Columns("기간").Index).Tag = Join(ymdList.ToArray(), vbCrLf)

                        If ymdList.Min() = ymdList.Max() Then
                            .Cells(rowIndex, .Columns("기간").Index).Value = ymdList.Min()
                        Else
                            .Cells(rowIndex, .Columns("기간").Index).Value = ymdList.Min() & "~" & ymdList.Max()
                        End If
                    End If

                    ' These relabelled columns show the DC user and time, formatted as date and
                    ' time when present.
                    .Cells(rowIndex, .Columns("접수자").Index).Value = dcUser
                    .Cells(rowIndex, .Columns("접수일시").Index).Value = If(Trim(dcDate) <> "", CObj(sFormat(dcDate, "0000-00-00 00:00:00")), "")

                    CellX(spr_Pickup.Sheets(0), rowIndex, "DC픽업유저").Value = dcCancelUser
                    CellX(spr_Pickup.Sheets(0), rowIndex, "DC픽업일시").Value = If(Trim(dcCancelDate) <> "", CObj(sFormat(dcCancelDate, "0000-00-00 00:00:00")), "")

                    '감량 처리 구분별로 색깔 구분
                    If jy.Bilto = 1 Then
                        ' Bilto 1 rows turn blue. When ActingData is not unlocked and jy_bs is
                        ' above 0, every cell in the row is locked except 감량.
                        If WSREC.UnLock_ActingData = False AndAlso Val(jy.Bs) > 0 Then
                            .Cells(rowIndex, 0, rowIndex, .ColumnCount - 1).Locked = True
                            CellX(spr_Pickup.Sheets(0), rowIndex, "감량").Locked = False
                        End If
                        .Cells(rowIndex, 0, rowIndex, .ColumnCount - 1).ForeColor = Color.RoyalBlue
                    End If


                    ' Only non-DC hcode 03 orders are checked. jyReduceChk fills drop using the
                    ' same display name and bed text as the main row, the patient fields, jy_bs,
                    ' the collected dates and Jrauto.
                    If jy.Hcode = "03" And jy.Dc <> "1" Then
                        Dim drop As List(Of jyrData) = New List(Of jyrData)
                        jyReduceChk(jy.Auto, jy.Yscode, IIf((jy.Hcode = "03" AndAlso jr.Pulv = "1") And jy.Notpulv <> "1", "[Pulv]", "") & jy.Myung,
                                             drop, If(pick.BsCode = "", "", Bstrim(pick.BsCode, 1)), jr.Chart, jr.Suname, jr.Age, jr.Sex, Val(jy.Bs),
                                             ymdList, jy.Jrauto)

                        ' A reduced order becomes a tree. The main row gets a plus/minus node in
                        ' column 6, the next row shows the original daily dose as 원처방, and each
                        ' drop entry takes one more row. Example: two entries at row r use rows
                        ' r+1 to r+3.
                        If drop.Count > 0 Then
                            dic.Add(lastIndex, drop)
                            ' RowCount must cover every sub-row before it is written, so it is
                            ' raised with 1500 spare rows.
                            If rowIndex + 1 + drop.Count >= .RowCount Then .RowCount = rowIndex + 2 + drop.Count + 1500

                            modComSpread.sNode_Create(spr_Pickup.Sheets(0), rowIndex, 6, jy.Yscode, "", My.Resources.Plus_mini, My.Resources.Minus_mini, Nothing)
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "코드").Value = "┗"
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "코드").ForeColor = Color.Gray
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "코드").HorizontalAlignment = CellHorizontalAlignment.Center

                            modComSpread.sNode_SubCreate(spr_Pickup.Sheets(0), rowIndex + 1, 6, jy.Yscode, "┗", Color.Gray)

                            If pick.BsCode = "" Then
                                .Cells(rowIndex + 1, .Columns("병실").Index).Value = "미등록"
                            Else
                                .Cells(rowIndex + 1, .Columns("병실").Index).Value = Bstrim(pick.BsCode, 1)
                            End If


                            .Cells(rowIndex + 1, .Columns("차트번호").Index).Value = jr.Chart
                            .Cells(rowIndex + 1, .Columns("수진자").Index).Value = jr.Suname
                            .Cells(rowIndex + 1, .Columns("성/나이").Index).Value = jr.Sex & "/" & jr.Age

                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "감량").Value = "원처방"
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "감량").ForeColor = Color.Green
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "감량").Font = New Font("돋움", 10, FontStyle.Bold)

                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "일투").Value = drop(0).jyoilto
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "일투").ForeColor = Color.Green
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "일투").Font = New Font("돋움", 10, FontStyle.Bold)

                            ' Sub-rows replace the column's P cell type with a locked text cell.
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "P").CellType = New TextCellType
                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "P").Locked = True

                            CellX(spr_Pickup.Sheets(0), rowIndex + 1, "감량").Locked = True


                            For i = 0 To dic(lastIndex).Count - 1
                                modComSpread.sNode_SubCreate(spr_Pickup.Sheets(0), rowIndex + 2 + i, 6, jy.Yscode, "┗", Color.Gray)

                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "코드").Value = "┗"
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "코드").ForeColor = Color.Gray
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "코드").HorizontalAlignment = CellHorizontalAlignment.Center

                                If pick.BsCode = "" Then
                                    .Cells(rowIndex + 2 + i, .Columns("병실").Index).Value = "미등록"
                                Else
                                    .Cells(rowIndex + 2 + i, .Columns("병실").Index).Value = Bstrim(pick.BsCode, 1)
                                End If

                                .Cells(rowIndex + 2 + i, .Columns("차트번호").Index).Value = jr.Chart
                                .Cells(rowIndex + 2 + i, .Columns("수진자").Index).Value = jr.Suname
                                .Cells(rowIndex + 2 + i, .Columns("성/나이").Index).Value = jr.Sex & "/" & jr.Age

                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "감량").Value = "감량"
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "감량").ForeColor = Color.Red
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "감량").Font = New Font("돋움", 10, FontStyle.Bold)

                                ' Shows the amount reduced: the original daily dose minus this
                                ' entry's daily dose.
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "일투").Value = dic(lastIndex)(i).jyoilto - dic(lastIndex)(i).jyIlto
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "일투").ForeColor = Color.Red
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "일투").Font = New Font("돋움", 10, FontStyle.Bold)

                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "P").CellType = New TextCellType
                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "P").Locked = True

                                CellX(spr_Pickup.Sheets(0), rowIndex + 2 + i, "감량").Locked = True
                            Next

                            ' lastIndex moves to the next dic key, and rowIndex skips the 원처방 row
                            ' and every 감량 row (1 + count), so the next increment lands on a free
                            ' row.
                            lastIndex += 1
                            rowIndex += 2 + dic(lastIndex - 1).Count - 1
                        Else
                            ' Orders with no reductions keep 감량 locked.
                            CellX(spr_Pickup.Sheets(0), rowIndex, "감량").Locked = True
                        End If
                    End If
                Next

                ' Drops the unused spare rows left by the 1500-row growth.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                iRow = .RowCount

                ' Applies the node display mode to column 6, where the tree nodes were created.
                modComSpread.sNode_HideMode(spr_Pickup.Sheets(0), 0, 6, 0)

                SpreadSpanFromChart(spr_Pickup.Sheets(0))
            End With
        End If


        ' Returns True even when the order-type filter left no rows to draw.
        Panel_Hide(pnlSave)
        ButtonEnabled(True)
        Return True
    End Function


End Class
