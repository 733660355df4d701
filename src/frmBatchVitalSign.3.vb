' Loads one day's vital signs for the patients matching the chosen ward, room group, doctor and
' time into the "조회" sheet of sprList, and saves edits back. mSearch builds one SQL query over
' ich, it, vs and bsh, turns each result row into a VitalRecord through RecordSetVital, and writes
' it into named sheet columns. It also keeps the record in the row's Tag. When asked, it lays the
' newest earlier readings over the row in gray. mSave confirms with the user and calls vsSave; on
' success it calls mCancel to reset the time controls and then mSearch to reload. SqlValue escapes
' every user-chosen text that is spliced into a SQL literal.
Imports cspModCommon.modCommon

Partial Public Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "변수 정의"
#End Region


    ''' <summary>
    ''' Copies each column into a new VitalRecord, appending "" so that a DBNull becomes an empty
    ''' string before Trim. The row must carry every column read here, including it_birthday, or the
    ''' indexer throws.
    ''' </summary>
    Private Function RecordSetVital(dR As DataRow) As VitalRecord

        Dim x As VitalRecord = New VitalRecord()
        x.Saup = Trim(dR("ch_saup") & "")
        x.Chart = Trim(dR("it_chart") & "")
        x.Ymd = Trim(dR("vs_ymd") & "")
        x.Yuhyung = Trim(dR("ch_yuhyung") & "")
        x.Jinchal = Trim(dR("it_jinchal") & "")
        x.Fymd = Trim(dR("it_fymd") & "")
        x.ibYmd = Trim(dR("it_ibymd") & "")
        x.teYmd = Trim(dR("it_teymd") & "")
        x.BsCode = Trim(dR("bsh_bscode") & "")
        x.Suname = Trim(dR("it_suname") & "")
        x.Sex = Trim(dR("it_sex") & "")
        ' vs_ymd comes back as '' when no vital exists for the searched date, so the age is then
        ' measured to today instead of the reading date.
        x.Nai = AgeCalculate(IIf(x.Ymd.Trim = "", Format(Now, "yyyyMMdd"), x.Ymd), Trim(dR("it_birthday") & ""))

        x.Nurse = Trim(dR("vs_nurse") & "")
        x.Hulap2 = Trim(dR("vs_hulap2") & "")
        x.Hulap1 = Trim(dR("vs_hulap1") & "")
        x.Maekbak = Trim(dR("vs_maekbak") & "")
        x.Hohup = Trim(dR("vs_hohup") & "")
        x.Cheon = Trim(dR("vs_cheon") & "")
        x.Weight = Trim(dR("vs_Weight") & "")
        x.Height = Trim(dR("vs_Height") & "")
        x.bmi = Trim(dR("vs_bmi") & "")

        x.glucose = Trim(dR("vs_glucose") & "")
        x.spo2 = Trim(dR("vs_spo2") & "")
        x.intake = Trim(dR("vs_intake") & "")
        x.urine = Trim(dR("vs_urine") & "")
        x.stools = Trim(dR("vs_stools") & "")
        x.fluids = Trim(dR("vs_fluids") & "")
        x.blood = Trim(dR("vs_blood") & "")
        x.aspiration = Trim(dR("vs_aspiration") & "")
        x.drainage = Trim(dR("vs_drainage") & "")
        x.vomitus = Trim(dR("vs_vomitus") & "")

        x.username = Trim(dR("vs_username") & "")
        x.auto = Trim(dR("vs_auto") & "")
        x.indate = Trim(dR("vs_indate") & "")

        x.Etc3 = Trim(dR("vs_etc3") & "")
        x.Etc4 = Trim(dR("vs_etc4") & "")

        Return x

    End Function

    ''' <summary>
    ''' Doubles backslashes and then single quotes, so the value stays inside its quoted literal;
    ''' for example it's\x becomes it''s\\x.
    ''' </summary>
    Private Function SqlValue(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Vital 조회
    ''' </summary>
    Public Sub mSearch()

        Dim aSql As String = ""
        Dim dt As DataTable
        Dim sYmd As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim hTime As String = ""
        Dim stationSql As String = ""
        Dim jinchal As String = com_jinchal.SelectedValue
        Dim nRow As Integer
        Dim iVsR As VitalRecord = New VitalRecord()
        Dim group As String = com_group.SelectedValue

        '-> 권한 체크
        If Trim(mUsrR.aSelect) <> "1" Then
            ' Only users whose aSelect is "1" go on; anyone else gets the message, and the sheet
            ' is left exactly as it was.
            Msg(mUsrR.Name + "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf _
                              & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' hTime is the time with its colon removed, for example 14:05 becomes "1405". The vs join
        ' matches vs_time exactly, so only vitals saved at that same minute are joined.
        If com_hTime.Text = "" Then
            dtpTime.Text = Format(System.DateTime.Now, "HH:mm")
            hTime = Replace(dtpTime.Text, ":", "")
        Else
            hTime = Replace(com_hTime.Text, ":", "")
            dtpTime.Text = com_hTime.Text
        End If

        ' When com_bydong2 is "00", the ward combo decides: a value below 1 means no station
        ' filter, otherwise stationSeek supplies the list. Any other com_bydong2 value is used
        ' directly as the IN list, so it must already be valid SQL list text.
        If com_bydong2.SelectedValue = "00" Then
            If Val(com_bydong.SelectedValue) < 1 Then
                stationSql = ""
            Else
                stationSql = stationSeek(com_bydong.SelectedValue)
            End If
        Else
            stationSql = com_bydong2.SelectedValue
        End If

        aSql = ""
        aSql = aSql & vbLf & "SELECT DISTINCT it_chart, it_fymd, it_ibymd, it_teymd, ch_yuhyung, it_suname, it_jinchal, it_gubun, it_teymd, it_bscode, ch_saup, ch_jabo, it_enctype"
        aSql = aSql & vbLf & "     , it_sex, " & Decryptsql("it_jumin", "it_jumin") & ", it_birthday, vs_etc3, vs_etc4 "
        aSql = aSql & vbLf & "     , IFNULL(vs_nurse,'') as vs_nurse, IFNULL(vs_hulap2,'') as vs_hulap2, IFNULL(vs_hulap1,'') as vs_hulap1"
        aSql = aSql & vbLf & "     , IFNULL(vs_maekbak,'') as vs_maekbak, IFNULL(vs_hohup,'') as vs_hohup, IFNULL(vs_cheon,'') as vs_cheon"
        aSql = aSql & vbLf & "     , IFNULL(vs_Weight,'') as vs_Weight, IFNULL(vs_Height,'') as vs_Height, IFNULL(vs_bmi,'') as vs_bmi"
        aSql = aSql & vbLf & "     , IFNULL(vs_glucose,'') as vs_glucose, IFNULL(vs_spo2,'') as vs_spo2, IFNULL(vs_intake,'') as vs_intake"
        aSql = aSql & vbLf & "     , IFNULL(vs_urine,'') as vs_urine, IFNULL(vs_stools,'') as vs_stools, IFNULL(vs_fluids,'') as vs_fluids"
        aSql = aSql & vbLf & "     , IFNULL(vs_blood,'') as vs_blood, IFNULL(vs_aspiration,'') as vs_aspiration, IFNULL(vs_drainage,'') as vs_drainage "
        aSql = aSql & vbLf & "     , IFNULL(vs_vomitus,'') as vs_vomitus, IFNULL(vs_username,'') as vs_username, IFNULL(vs_auto, 0) as vs_auto   "
        aSql = aSql & vbLf & "     , IFNULL(vs_indate,'') as vs_indate, IFNULL(vs_ymd,'') as vs_ymd,  IFNULL(bsh_bscode, it_bscode) as bsh_bscode  "
        aSql = aSql & vbLf & "     , IFNULL(bsh_jinchal, it_jinchal) as jinchal"
        aSql = aSql & vbLf & "FROM ich, it"
        ' The outer join keeps patients who have no vital at sYmd/hTime, and the IFNULLs above
        ' turn their vs columns into ''. Cancelled readings (vs_dc '1') never join.
        aSql = aSql & vbLf & "     LEFT OUTER JOIN vs on it_chart = vs_chart and vs_ymd = '" & sYmd & "' and vs_time = '" & SqlValue(hTime) & "' and vs_dc <> '1' "
        ' For each chart and bsh_itauto, the subquery keeps the bed-history row with the latest
        ' bsh_ymd on or before sYmd, skipping cancelled rows. For example, rows on day 1 and day
        ' 10 with a search on day 5 give the day-1 row. When no row qualifies, IFNULL falls back
        ' to it_bscode and it_jinchal.
        aSql = aSql & vbLf & "     LEFT OUTER JOIN (SELECT * "
        aSql = aSql & vbLf & "                      FROM bsh cc"
        aSql = aSql & vbLf & "                      WHERE bsh_ymd = (SELECT max(bsh_ymd)"
        aSql = aSql & vbLf & "												  FROM bsh"
        aSql = aSql & vbLf & "												  WHERE bsh_ymd <= '" & sYmd & "'"
        aSql = aSql & vbLf & "												  AND bsh_itauto = cc.bsh_itauto "
        aSql = aSql & vbLf & "												  AND bsh_chart = cc.bsh_chart"
        aSql = aSql & vbLf & "												  AND bsh_dc <> '1' )) c ON it_chart = c.bsh_chart AND it_ibymd = c.bsh_ibymd and c.bsh_itauto = it_auto "
        aSql = aSql & vbLf & "WHERE it_chart = ch_chart"
        aSql = aSql & vbLf & "  AND it_ibymd = ch_ibymd "

        ' "00" means all doctors. Otherwise the doctor from the bed history, or else from the
        ' patient row, must match.
        If jinchal <> "00" Then
            aSql = aSql & vbLf & "  AND IFNULL(bsh_jinchal, it_jinchal)  = '" & SqlValue(jinchal) & "' "
        End If

        aSql = aSql & vbLf & "  AND ch_jabo < '1' "
        ' All dates are yyyyMMdd strings, so string comparison orders them. Non-'2' stays accept
        ' an empty ch_endymd as open-ended. '2' stays need ch_endymd >= sYmd, which an empty end
        ' date never satisfies.
        aSql = aSql & vbLf & "  AND ((it_gubun <> '2' AND it_ibymd <= '" & sYmd & "' AND ( ch_startymd <= '" & sYmd & "' AND ( ch_endymd = '' OR  ch_endymd >= '" & sYmd & "' )))"
        aSql = aSql & vbLf & "    OR (it_gubun = '2' AND it_ibymd <= '" & sYmd & "' AND ch_startymd <= '" & sYmd & "' AND  ch_endymd >= '" & sYmd & "' ))"

        If Trim(stationSql) <> "" Then
            ' Only the first three characters of the effective bed code are compared with the
            ' station list.
            aSql = aSql & vbLf & "  AND LEFT(IFNULL(c.bsh_bscode, it_bscode), 3) IN ( " & stationSql & " ) "
        End If

        ' "00" or an empty selection applies no group filter.
        If group = "00" Or group = "" Then
        Else
            aSql = aSql & String.Format(" AND it_group = '{0}' ", SqlValue(group))
        End If

        ' If no sort option is checked, no ORDER BY is added and the database's row order is used.
        If rb_sort1.Checked = True Then
            aSql = aSql & vbLf & "ORDER BY IFNULL(c.bsh_bscode, it_bscode) ASC, it_chart ASC"
        ElseIf rb_sort2.Checked = True Then
            aSql = aSql & vbLf & "ORDER BY it_chart ASC, it_ibymd ASC"
        ElseIf rb_sort3.Checked = True Then
            aSql = aSql & vbLf & "ORDER BY it_suname ASC, it_chart ASC, it_ibymd ASC"
        End If

        dt = My_SELECT(myCon, aSql, WSREC.DBDir)

        Dim sh As FarPoint.Win.Spread.SheetView

        ' Clearing first means an empty result leaves an empty sheet rather than the previous
        ' search's rows.
        sprList.Sheets("조회").RowCount = 0
        If dt.Rows.Count > 0 Then
            sh = sprList.Sheets("조회")
            sh.RowCount = dt.Rows.Count

            For i As Integer = 0 To dt.Rows.Count - 1
                iVsR.initialize()
                iVsR = RecordSetVital(dt.Rows(i))

                ' The age string is read as three digits of years followed by months. For example,
                ' "00705" gives nai_Y 7 and nai_M 5, which is shown below as "7세5개월".
                Dim nai As String = AgeCalculate(sYmd, dt.Rows(i)("it_birthday"))
                Dim nai_Y As String = Val(Mid(nai, 1, 3))
                Dim nai_M As String = Val(Mid(nai, 4))

                ' With the closing check on and a part-"8" user, a patient for whom GetCheckMsg
                ' returns any message is skipped. The jump passes over the nRow increment, so the
                ' next patient reuses the same sheet row.
                If BaseListR.수납마감.사용 = True Then
                    If mUsrR.Part = "8" Then
                        If cspModCommon.PStatusData.GetCheckMsg(mUsrR, iVsR.Saup, iVsR.Chart, "1", sYmd, NursingState.Ibymd) <> "" Then
                            GoTo nextRow
                        End If
                    End If
                End If

                sh.Cells(nRow, sh.Columns("C").Index).Value = False
                sh.Cells(nRow, sh.Columns("병실").Index).Value = cspModCommon.modCommon.Bstrim(iVsR.BsCode, 1)
                sh.Cells(nRow, sh.Columns("수진자명").Index).Value = iVsR.Suname
                sh.Cells(nRow, sh.Columns("성별").Index).Value = iVsR.Sex

                ' nai_Y is a String compared with 8, so it is converted to a number. Ages under 8
                ' also show months.
                If nai_Y < 8 Then
                    sh.Cells(nRow, sh.Columns("나이").Index).Value = nai_Y & "세" & nai_M & "개월"
                Else
                    sh.Cells(nRow, sh.Columns("나이").Index).Value = nai_Y & "세"
                End If

                sh.Cells(nRow, sh.Columns("간호사").Index).Value = iVsR.Nurse
                ' Etc3 "1" ticks the C2 box; the tooltip in sprList_TextTipFetch explains this
                ' column.
                sh.Cells(nRow, sh.Columns("C2").Index).Value = IIf(iVsR.Etc3 = "1", True, False)
                sh.Cells(nRow, sh.Columns("혈압(고)").Index).Value = iVsR.Hulap2
                sh.Cells(nRow, sh.Columns("혈압(저)").Index).Value = iVsR.Hulap1
                sh.Cells(nRow, sh.Columns("맥박").Index).Value = iVsR.Maekbak
                sh.Cells(nRow, sh.Columns("호흡").Index).Value = iVsR.Hohup
                sh.Cells(nRow, sh.Columns("체온").Index).Value = iVsR.Cheon
                sh.Cells(nRow, sh.Columns("체중").Index).Value = iVsR.Weight
                sh.Cells(nRow, sh.Columns("신장").Index).Value = iVsR.Height

                ' BMI is calculated only when none is stored and both weight and height exist.
                ' Otherwise the stored value is shown, even if it is empty.
                If iVsR.bmi.Trim = "" And iVsR.Weight.Trim <> "" And iVsR.Height.Trim <> "" Then
                    sh.Cells(nRow, sh.Columns("BMI").Index).Value = bmiCalculate(iVsR.Weight, iVsR.Height)
                Else
                    sh.Cells(nRow, sh.Columns("BMI").Index).Value = iVsR.bmi
                End If
                sh.Cells(nRow, sh.Columns("BST").Index).Value = iVsR.glucose
                sh.Cells(nRow, sh.Columns("SPO2").Index).Value = iVsR.spo2
                sh.Cells(nRow, sh.Columns("InTake").Index).Value = iVsR.intake
                sh.Cells(nRow, sh.Columns("Urine").Index).Value = iVsR.urine
                sh.Cells(nRow, sh.Columns("Stools").Index).Value = iVsR.stools
                sh.Cells(nRow, sh.Columns("TotalFluids").Index).Value = iVsR.fluids
                sh.Cells(nRow, sh.Columns("Blood").Index).Value = iVsR.blood
                sh.Cells(nRow, sh.Columns("Aspiration").Index).Value = iVsR.aspiration
                sh.Cells(nRow, sh.Columns("Drainage").Index).Value = iVsR.drainage
                sh.Cells(nRow, sh.Columns("Vomitus").Index).Value = iVsR.vomitus
                sh.Cells(nRow, sh.Columns("비고").Index).Value = iVsR.Etc4
                ' The Tag keeps the row's full VitalRecord, including chart and stay keys that no
                ' cell shows.
                sh.Rows(nRow).Tag = iVsR


                ' The room and name cells are colored for a stay that starts or ends on the
                ' searched date. The admission color wins when both dates are equal.
                If iVsR.ibYmd = Trim(sYmd) Then
                    sh.Cells(nRow, sh.Columns("병실").Index, nRow, sh.Columns("수진자명").Index).BackColor = Color.FromArgb(135, 214, 153)
                ElseIf iVsR.teYmd = Trim(sYmd) Then
                    sh.Cells(nRow, sh.Columns("병실").Index, nRow, sh.Columns("수진자명").Index).BackColor = Color.FromArgb(223, 202, 145)
                End If

                '-> 2022.03.14
                If com_hTime.Text = "" And chk_VsLastList.Checked = True Then
                    ' Runs only when no saved time is chosen and the last-list box is checked. It
                    ' replaces the displayed basic readings with the newest reading that has any
                    ' of them, from up to 7 days back.
                    Dim hdt As DataTable
                    Dim ymd_s = Format(DateAdd(DateInterval.Day, -7, dt_sYmd.Value), "yyyyMMdd")
                    ' The look-back never starts before Fymd. For example, a search on day 10
                    ' gives day 3, which becomes day 6 if Fymd is day 6. An empty Fymd is never
                    ' greater, so the 7-day start stays.
                    If Trim(ymd_s) < iVsR.Fymd Then
                        ymd_s = iVsR.Fymd
                    End If
                    Dim ctime = Format(DateTime.Now, "HHmm")

                    aSql = ""
                    aSql = aSql & vbLf & "SELECT vs_ymd, vs_time, vs_hulap2, vs_hulap1, vs_maekbak, vs_hohup, vs_cheon, vs_weight, vs_intake"
                    aSql = aSql & vbLf & "FROM vs "
                    aSql = aSql & vbLf & "WHERE vs_chart = '" & SqlValue(dt.Rows(i)("it_chart") & "") & "' "
                    aSql = aSql & vbLf & "  AND vs_ymd >= '" & ymd_s & "' "
                    aSql = aSql & vbLf & "  AND vs_ymd <= '" & sYmd & "' "
                    aSql = aSql & vbLf & "  AND ( vs_hulap1 <> '' OR vs_maekbak <> '' OR vs_cheon <> '' OR vs_hohup <> '' OR vs_weight <> '' ) "
                    aSql = aSql & vbLf & "  AND vs_dc <> '1' "
                    aSql = aSql & vbLf & "ORDER BY vs_ymd DESC, vs_time DESC "
                    aSql = aSql & vbLf & "LIMIT 1"
                    hdt = My_SELECT(myCon, aSql, WSREC.DBDir)

                    If hdt.Rows.Count > 0 Then
                        sh.Cells(nRow, sh.Columns("혈압(고)").Index).Value = hdt.Rows(0)("vs_hulap2")
                        sh.Cells(nRow, sh.Columns("혈압(저)").Index).Value = hdt.Rows(0)("vs_hulap1")
                        sh.Cells(nRow, sh.Columns("맥박").Index).Value = hdt.Rows(0)("vs_maekbak")
                        sh.Cells(nRow, sh.Columns("호흡").Index).Value = hdt.Rows(0)("vs_hohup")
                        sh.Cells(nRow, sh.Columns("체온").Index).Value = hdt.Rows(0)("vs_cheon")
                        sh.Cells(nRow, sh.Columns("체중").Index).Value = hdt.Rows(0)("vs_weight")
                        '2022.04.25 섭취량도 포함
                        sh.Cells(nRow, sh.Columns("InTake").Index).Value = hdt.Rows(0)("vs_intake")
                        sh.Cells(nRow, sh.Columns("InTake").Index).ForeColor = Color.Gray
                        ' The gray text marks carried-over values, as opposed to readings at the
                        ' selected time. This cell range relies on 혈압(고) through 체중 being adjacent
                        ' columns.
                        sh.Cells(nRow, sh.Columns("혈압(고)").Index, nRow, sh.Columns("체중").Index).ForeColor = Color.Gray

                    End If
                    hdt = Nothing
                End If



                nRow = nRow + 1

nextRow:
            Next

            sh = Nothing
            dt = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Shows a tip only while the pointer is over the C2 column of the first sheet; every other
    ''' column suppresses the tip.
    ''' </summary>
    Private Sub sprList_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprList.TextTipFetch
        Dim sh As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)

        If e.Column = sh.Columns("C2").Index Then
            e.TipText = vbCrLf & "`2019년 11월 1일`부터 적용되는 장기요양점검표 매칭구분 입니다." & vbCrLf _
                & "선택한 항목이 장기요양점검표 작성시 자동으로 입력됩니다."
            e.ShowTip = True
        Else
            e.ShowTip = False
        End If

        sh = Nothing
    End Sub

    ''' <summary>
    ''' 취소
    ''' </summary>
    Public Sub mCancel(Optional ByVal notCheckBox As Boolean = False)
        ' Resets the time picker to now and empties the saved-time combo, both its text and its
        ' items. Passing True keeps the last-list checkbox as it is.
        dtpTime.Text = Format(System.DateTime.Now, "HH : mm")
        com_hTime.Text = ""
        com_hTime.Items.Clear()

        If notCheckBox = False Then chk_VsLastList.Checked = False
    End Sub

    ''' <summary>
    ''' 저장
    ''' </summary>
    Private Function mSave(Optional ByVal NewSave As Boolean = False) As Boolean
        ' Returns False only when the user answers No. It returns True even if vsSave fails, in
        ' which case nothing is reset or reloaded.
        Dim sTime As String = ""

        sTime = dtpTime.Text

        If NewSave = True Then
            If Msg(Format(dt_sYmd.Value, "yyyy-MM-dd") & "  " & sTime & "  " & com_bydong.Text & "  Vital Sign을 오늘 날짜 현재시간으로 새로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                Return False
            End If
        Else
            If Msg(Format(dt_sYmd.Value, "yyyy-MM-dd") & "  " & sTime & "  " & com_bydong.Text & "  Vital Sign을 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
                Return False
            End If
        End If

        If vsSave(NewSave) Then
            ' mCancel runs first so that com_hTime is empty; mSearch then takes its empty-time
            ' branch and reloads at the current clock minute, with the last-list box cleared.
            Call mCancel(False)
            Call mSearch()
        End If

        Return True
    End Function

End Class
