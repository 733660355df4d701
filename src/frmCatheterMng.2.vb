' Drives the catheter management screen: it lists catheter insertion and removal records from
' catheterlist, saves one record, and clears or prints the entry fields. The all-patient list
' (ListAllLoad) links each record to the patient's current room code from the admission tables it
' and ich, then filters by ward group, clinic and an Ictl check. ListLoad shows every record of
' the form-level Chart. btnSave_Click checks the entry controls, copies formatted dates and times
' into Cmodel, and writes one row with an insert-or-update statement. It then calls Init and
' reloads whichever list the chk01 to chk03 boxes select, so saving and listing share Cmodel and
' the form values Chart, Jinchal, Weibgu and AdmissionYmd.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Excel
Imports FarPoint.Win.Spread
Imports GrapeCity.Win.Editors.Fields
Imports cspVarSetup.clsVarSetup

Partial Public Class frmCatheterMng
    Inherits System.Windows.Forms.Form

#Region " Form Member Variables "

#End Region

#Region " Private Function "

    ''' <summary>
    ''' Turns Nothing into an empty string and otherwise escapes quotes and backslashes with
    ''' MySqlHelper, so values can go inside the single-quoted literals of the hand-built queries
    ''' below.
    ''' </summary>
    Private Shared Function EscapeSql(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' gubun "1" lists catheters still in place on the screen date, "2" lists each patient's latest
    ''' record whatever its removal state, and "3" lists every record removed within the dti_Symd to
    ''' dti_Eymd period; anything else is built like "2".
    ''' </summary>
    Private Sub ListAllLoad(ByVal gubun As String)
        Dim dt As DataTable, Ymd As String, Index As Integer
        Dim ListYmdS As String, ListYmdE As String

        ' All dates stay as yyyyMMdd strings, so SQL and VB string comparisons order them by date,
        ' e.g. '20240105' < '20240110'.
        Ymd = dtp_ymd.Value.ToString("yyyyMMdd")
        ListYmdS = dti_Symd.Value.ToString("yyyyMMdd")
        ListYmdE = dti_Eymd.Value.ToString("yyyyMMdd")

        Dim sb As New Text.StringBuilder With {.Capacity = 1024}
        '전체
        If gubun <> "3" Then
            ' The CTE numbers each chart's non-cancelled records from newest insertion date and
            ' time, so rn = 1 below keeps one latest record per patient.
            sb.AppendLine("WITH InsertYmd AS (")
            sb.AppendLine("SELECT c.*, ROW_NUMBER() OVER(PARTITION BY ctl_chart ORDER BY ctl_insertymd DESC, ctl_inserttime DESC) AS rn, ")
            ' NowBsCode is the room code of the patient's admission covering Ymd whose ich row
            ' also covers Ymd with ch_kwamok below '80', newest admission first; it is NULL when
            ' no such admission exists.
            sb.AppendLine($"  (
            SELECT it.it_bscode
            FROM it
            JOIN ich ON it.it_auto = ich.ch_itauto
            WHERE it.it_chart = c.ctl_chart
              AND it.it_ibymd <= '{Ymd}'
              AND (it.it_teymd = '' OR it.it_teymd >= '{Ymd}')
              AND ich.ch_startymd <= '{Ymd}'
              AND (ich.ch_endymd = '' OR ich.ch_endymd >= '{Ymd}')
              AND ich.ch_kwamok < '80'
            ORDER BY it.it_ibymd DESC
            LIMIT 1
        ) AS NowBsCode")
            sb.AppendLine(" FROM catheterlist c WHERE c.ctl_dc <> '1'")
            sb.AppendLine(")")
            sb.AppendLine("SELECT * FROM InsertYmd WHERE ctl_dc <> '1' AND rn = 1")

            ' Only "1" adds a condition here: no removal date yet, or removal after the screen
            ' date.
            If gubun = "1" Then
                sb.AppendLine($"AND (ctl_removeymd = '' OR ctl_removeymd > '{Ymd}')")
            ElseIf gubun = "3" Then
                sb.AppendLine($"AND (ctl_removeymd <> '' AND ctl_removeymd <= '{Ymd}')")

            End If
            ' Codes are compared as strings, so a selection whose first two characters are "00" or
            ' sort below it adds no ward filter.
            If Microsoft.VisualBasic.Left(cmbBs.SelectedItem.ToString, 2) > "00" Then
                Dim bsCodeC As String = Microsoft.VisualBasic.Left(cmbBs.SelectedItem.ToString, 2)
                Dim wardsA As New List(Of String)()

                ' bsbWardSeek returns Nothing when the station has no wards, and then no ward
                ' condition is added, so every ward is listed.
                wardsA = bsbWardSeek(bsCodeC)

                If wardsA IsNot Nothing AndAlso wardsA.Count > 0 Then
                    ' Only the first three characters of the room code are matched against the
                    ' ward list; a record whose NowBsCode is NULL never matches IN and drops out.
                    sb.AppendLine("AND LEFT(NowBsCode, 3) IN (")
                    For i As Integer = 0 To wardsA.Count - 1
                        sb.Append($"'{EscapeSql(wardsA(i))}'")
                        If i < wardsA.Count - 1 Then
                            sb.Append(",")
                        End If
                    Next
                    sb.AppendLine(")")
                End If
            End If
            sb.AppendLine("ORDER BY ctl_insertymd, ctl_chart")
        Else '기간으로 조회
            ' Period mode skips the per-chart ranking, so one patient can appear once per removal
            ' inside the range; NowBsCode is still worked out on the screen date, not on the
            ' removal date.
            sb.AppendLine($"SELECT * FROM (SELECT C.*, (SELECT it.it_bscode
            From it
            Join ich On it.it_auto = ich.ch_itauto
            Where it.it_chart = c.ctl_chart
              And it.it_ibymd <= '{Ymd}'
              And (it.it_teymd = '' OR it.it_teymd >= '{Ymd}')
              And ich.ch_startymd <= '{Ymd}'
              And (ich.ch_endymd = '' OR ich.ch_endymd >= '{Ymd}')
              And ich.ch_kwamok < '80'
            ORDER by it.it_ibymd DESC
            LIMIT 1
        ) AS NowBsCode FROM catheterlist c WHERE (ctl_removeymd >= '{ListYmdS}' AND ctl_removeymd  <= '{ListYmdE}')")
            sb.AppendLine("AND ctl_dc <> '1'")
            sb.AppendLine("AND ctl_removeymd <> ''")
            sb.AppendLine(") AS sub WHERE 1=1 ")
            If Microsoft.VisualBasic.Left(cmbBs.SelectedItem.ToString, 2) > "00" Then
                Dim bsCodeC As String = Microsoft.VisualBasic.Left(cmbBs.SelectedItem.ToString, 2)
                Dim wardsA As New List(Of String)()

                wardsA = bsbWardSeek(bsCodeC)

                If wardsA IsNot Nothing AndAlso wardsA.Count > 0 Then
                    sb.AppendLine("AND LEFT(NowBsCode, 3) IN (")
                    For i As Integer = 0 To wardsA.Count - 1
                        sb.Append($"'{EscapeSql(wardsA(i))}'")
                        If i < wardsA.Count - 1 Then
                            sb.Append(",")
                        End If
                    Next
                    sb.AppendLine(")")
                End If
            End If
            sb.AppendLine("ORDER BY ctl_insertymd DESC")
        End If

        dt = My_SELECT(myCon, sb.ToString, WSREC.DBDir)

        With AllListSheet
            ' RowCount is first sized to every fetched row, but Index advances only for rows that
            ' pass the filters below, which can leave blank rows at the end.
            .RowCount = 0
            If dt.Rows.Count <> 0 Then
                Dim cls As ctlStructure
                .RowCount = dt.Rows.Count

                For Each dr As DataRow In dt.Rows
                    cls = New ctlStructure(dr, Ymd)

                    ' String comparison drops records inserted after the screen date, e.g.
                    ' InsertYmd '20240110' is skipped when Ymd is '20240105'.
                    If cls.InsertYmd <= Ymd Then
                        ' Clinic index 0 means no clinic filter; otherwise the first two
                        ' characters of the selection must equal the record's Jinchal.
                        If cmbJinchal.SelectedIndex > 0 AndAlso Not Microsoft.VisualBasic.Left(cmbJinchal.SelectedItem.ToString, 2) = cls.Jinchal Then Continue For
                        ' Ictl.TeBoolChk 조건이 false면 진행
                        If Not Ictl.TeBoolChk(cls.Chart, cls.IbYmd, "", Ymd) Then
                            ' The whole ctlStructure is kept on the chart cell's Tag, so other
                            ' code can reach the record behind a row.
                            CellX(AllListSheet, Index, "차트번호").Tag = cls
                            .Rows(Index).Font = New Font("맑은고딕", 9)
                            CellX(AllListSheet, Index, "차트번호").Value = cls.Chart
                            CellX(AllListSheet, Index, "성명").Value = cls.SuName
                            CellX(AllListSheet, Index, "성명").Font = New Font("Malgun Gothic", 9)
                            CellX(AllListSheet, Index, "삽입일자").Value = getDateDp(cls.InsertYmd)
                            If cls.RemoveYmd <> "" Then
                                CellX(AllListSheet, Index, "제거일자").Value = getDateDp(cls.RemoveYmd)
                            Else
                                CellX(AllListSheet, Index, "제거일자").Value = ""
                            End If
                            '유지기간계산
                            CellX(AllListSheet, Index, "유지기간").Value = cls.YujiPeriod
                            CellX(AllListSheet, Index, "병실").Value = cls.bsCode '조회한 병실
                            CellX(AllListSheet, Index, "입원일자").Value = getDateDp(cls.IbYmd)
                            CellX(AllListSheet, Index, "성").Value = cls.Gender
                            CellX(AllListSheet, Index, "나이").Value = cls.Age
                            If cls.Birth <> "" Then
                                CellX(AllListSheet, Index, "생년월일").Value = getDateDp(cls.Birth)
                            Else
                                CellX(AllListSheet, Index, "생년월일").Value = ""
                            End If
                            CellX(AllListSheet, Index, "진료실").Value = cls.Jinchal
                            Index += 1
                        End If
                    End If
                Next
            Else
                .RowCount = 0
            End If
            ' Trims the trailing blank rows left by filtered records, so RowCount equals the rows
            ' actually filled.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With
    End Sub

    ''' <summary>
    ''' Returns the room code of the chart's admission that is active today, not on the screen date;
    ''' a non-blank ibYmd also requires that exact admission date.
    ''' </summary>
    Private Function NowBsSeek(ByVal Chart As String, Optional ByVal ibYmd As String = "") As String
        Dim SQL As String, Ymd As String
        Ymd = System.DateTime.Now.ToString("yyyyMMdd")

        SQL = " SELECT it.it_bscode FROM it,ich
              where it_auto = ch_itauto
              and it_chart = @Chart
              and it_ibymd <= @Ymd"
        ' Parameters are bound by name from the anonymous object, so IbYmd is always supplied even
        ' when the clause that uses it is not added.
        If Trim(ibYmd) <> "" Then
            SQL += " AND it_ibymd = @IbYmd "
        Else
            SQL += " AND it_ibymd <= @Ymd "
        End If

        SQL += " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= @Ymd))
              AND ch_startymd <= @Ymd
              AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= @Ymd))
              AND ch_kwamok < '80' "
        'ch_kwamok<80 일반과,내분비과,신경과,소아과의 경우 무조건 양방임, 최근 11/07일자로 99과도 무조건 양방으로 되어 제외.

        Return DpQueryFirst(Of String)(myCon, SQL, New With {.Chart = Chart, .Ymd = Ymd, .IbYmd = ibYmd}, "cs2002")
    End Function

    ''' <summary>
    ''' Fills ListSheet with all non-cancelled records of the form-level Chart, newest insertion
    ''' first, showing dates as yyyy-MM-dd and times as HH:mm.
    ''' </summary>
    Private Sub ListLoad()
        Dim dt As DataTable, Index As Integer, SQL As String, Ymd As String
        Dim DaysInt As Integer
        Index = 0
        Ymd = dtp_ymd.Value.ToString("yyyyMMdd")

        ' With no matching rows the sheet is emptied in the Else branch, so a patient with no
        ' records shows a blank list.
        SQL = $" SELECT * FROM catheterlist WHERE ctl_chart = '{EscapeSql(Chart)}' AND ctl_dc <> '1' ORDER BY ctl_insertymd desc"
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count <> 0 Then
            ListSheet.RowCount = dt.Rows.Count
            With ListSheet
                For Each dr As DataRow In dt.Rows
                    ' Slices the stored yyyyMMdd and HHmm strings, e.g. '20240105' becomes
                    ' '2024-01-05' and '0930' becomes '09:30'.
                    Cmodel.InsertDate = Microsoft.VisualBasic.Left(dr("ctl_insertymd"), 4) & "-" & Mid(dr("ctl_insertymd"), 5, 2) & "-" & Mid(dr("ctl_insertymd"), 7, 2)
                    Cmodel.iTime = Microsoft.VisualBasic.Left(dr("ctl_inserttime"), 2) & ":" & Mid(dr("ctl_inserttime"), 3, 2)
                    If dr("ctl_removeymd") <> "" Then
                        Cmodel.RemoveDate = Microsoft.VisualBasic.Left(dr("ctl_removeymd"), 4) & "-" & Mid(dr("ctl_removeymd"), 5, 2) & "-" & Mid(dr("ctl_removeymd"), 7, 2)
                        Cmodel.rTime = Microsoft.VisualBasic.Left(dr("ctl_removetime"), 2) & ":" & Mid(dr("ctl_removetime"), 3, 2)
                    Else
                        Cmodel.RemoveDate = ""
                        Cmodel.rTime = ""
                    End If

                    CellX(ListSheet, Index, "삽입일자").Value = Cmodel.InsertDate
                    CellX(ListSheet, Index, "삽입시간").Value = Cmodel.iTime
                    CellX(ListSheet, Index, "제거일자").Value = Cmodel.RemoveDate
                    CellX(ListSheet, Index, "제거시간").Value = Cmodel.rTime


                    ' For a removed record Ymd is overwritten with its removal date, which then
                    ' serves as the end of the duration count.
                    If Cmodel.RemoveDate <> "" Then
                        Ymd = Replace(Cmodel.RemoveDate, "-", "")
                    End If
                    ' The +1 adds the insertion day itself to the count the helper returns for the
                    ' two dates.
                    DaysInt = Val(GetDaysBySpecificDate(dr("ctl_insertymd"), Ymd)) + 1
                    CellX(ListSheet, Index, "유지기간").Value = DaysInt
                    CellX(ListSheet, Index, "auto").Value = dr("ctl_auto")
                    CellX(ListSheet, Index, "사업자").Value = dr("ctl_saup")
                    CellX(ListSheet, Index, "수진자명").Value = dr("ctl_suname")
                    CellX(ListSheet, Index, "성별").Value = dr("ctl_gender")
                    CellX(ListSheet, Index, "나이").Value = dr("ctl_age")
                    CellX(ListSheet, Index, "병실").Value = dr("ctl_bscode")
                    CellX(ListSheet, Index, "입원일자").Value = dr("ctl_ibymd")

                    .Rows(Index).Font = New Font("맑은고딕", 9)
                    Index += 1
                Next
            End With
        Else
            ListSheet.RowCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Returns the bsb_ward values for the station with bsb_index '2', or Nothing rather than an
    ''' empty list when there are none.
    ''' </summary>
    Private Function bsbWardSeek(ByVal Station As String) As List(Of String)

        Dim SQL As String
        SQL = $" SELECT bsb_ward FROM bsbase WHERE bsb_station = '{EscapeSql(Station)}' AND bsb_index = '2'"

        Dim dt As DataTable, listWard As New List(Of String)
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            For pRow As Integer = 0 To dt.Rows.Count - 1
                listWard.Add(dt.Rows(pRow)("bsb_ward"))
            Next
            Return listWard
        Else
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Chooses a format by length: '0930' gives 09:30, '093015' gives 09:30:15 and '20240105' gives
    ''' 2024-01-05; Nothing or any other length returns Nothing.
    ''' </summary>
    Public Function getDateDp(ByVal str As String) As String
        getDateDp = Nothing
        ' On a Nothing str, str?.Length yields Nothing, so each comparison is not True and the
        ' function falls through to Nothing.
        If str?.Length = 4 Then
            getDateDp = Format(Val(str), "00:00")
        ElseIf str?.Length = 6 Then
            getDateDp = Format(Val(str), "00:00:00")
        ElseIf str?.Length = 8 Then
            getDateDp = Format(Val(str), "0000-00-00")
        End If
    End Function

    ''' <summary>
    ''' True when the monthly treatment table holds a non-cancelled M0060 order for this chart on
    ''' this exact date.
    ''' </summary>
    Private Function SpecificCodeChk(ByVal Ymd As String, ByVal Chart As String) As Boolean
        Dim dYmd As String, SQL As String, sDir As String

        ' The table name comes from the year and month, e.g. Ymd '20240105' reads jy202401 in the
        ' database WSREC.JinryoDir joined with Saup.
        dYmd = Microsoft.VisualBasic.Left(Ymd, 6)
        sDir = WSREC.JinryoDir & Saup

        SQL = $" SELECT 1 FROM {sDir}.jy{dYmd} WHERE jy_ymd = @Ymd AND jy_chart = @Chart AND jy_yscode = 'M0060' AND jy_dc <> '1' "
        If DpQueryFirst(Of String)(myCon, SQL, New With {.Ymd = Ymd, .Chart = Chart}, "cs2002") <> "" Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' True when the chart already has a non-cancelled record with the same insertion date.
    ''' </summary>
    Private Function CatheterlistDataExist(ByVal Ymd As String, ByVal Chart As String) As Boolean

        '--추가시 중복데이터 확인
        Dim SQL As String

        SQL = $" SELECT 1 FROM catheterlist WHERE ctl_insertymd = @Ymd AND ctl_chart = @Chart AND ctl_dc <> '1' "
        If DpQueryFirst(Of String)(myCon, SQL, New With {.Ymd = Ymd, .Chart = Chart}, "cs2002") <> "" Then
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Builds one upsert from the entry controls; a positive lblAuto value targets an existing
    ''' record, otherwise ctl_auto is sent as NULL.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        Dim iYmd As Date = dti_insertYmd.Value
        Dim iTime As String = txtiTime.Text
        Dim rYmd As Date = Nothing
        Dim rTime As String = Nothing
        Dim suName As String = lblSuName.Text
        ' lblGender carries two parts: its first character goes to ctl_gender and the text from
        ' the fifth character on goes to ctl_age.
        Dim gubun As String = Microsoft.VisualBasic.Left(lblGender.Text, 1)
        Dim gender As String = Mid(lblGender.Text, 5)
        Dim bsCode As String = lblBsCode.Text
        Dim auto As Double = Val(lblAuto.Text)
        Dim Jinchal As String = Me.Jinchal
        Dim Saup As String = DoctorSaupSeek3(Jinchal, iYmd)

        ' A cleared date picker holds Nothing, i.e. Date.MinValue, which the next check rejects.
        Cmodel.InsertDate = iYmd.ToString("yyyy-MM-dd")
        Cmodel.iTime = iTime

        If iYmd = Nothing Then
            Msg("삽입일자를 입력해 주세요!!")
            Exit Sub
        End If
        ' A missing insertion time only warns; the record is still saved with time 0000.
        If txtiTime.Text = "" Then
            Msg("삽입시간을 입력해 주세요!!")
            Cmodel.iTime = "0000"
        End If

        If Chart = "" Then
            Msg("환자를 선택하여 저장해주세요!!")
            Exit Sub
        End If
        ' A missing M0060 order only warns and does not stop the save.
        If Not SpecificCodeChk(Replace(Cmodel.InsertDate, "-", ""), Chart) Then
            Msg("진료내역에 M0060 처방이 없습니다. 확인해주세요!!")
        End If
        ' A cleared removal date stores empty strings, which every list treats as not yet removed;
        ' a missing removal time becomes 0000 after a warning.
        If dti_removeYmd.Value <> Nothing Then
            If dti_removeYmd.Value <> Nothing Then
                rYmd = dti_removeYmd.Value.Date
                Cmodel.RemoveDate = rYmd.ToString("yyyy-MM-dd")
                rTime = txtrTime.Text
                Cmodel.rTime = rTime
                If Cmodel.rTime = "" Then
                    Msg("제거시간을 입력해주세요!!")
                    Cmodel.rTime = "0000"
                End If
            End If
        Else
            Cmodel.RemoveDate = ""
            Cmodel.rTime = ""
        End If

        ' Times must be typed as two or four digits, e.g. 1530 for 3:30 pm; lengths 1 and 3 are
        ' rejected, and empty boxes pass since their blanks were handled above.
        If txtiTime.Text.Length = 1 Or txtiTime.Text.Length = 3 Or txtrTime.Text.Length = 1 Or txtrTime.Text.Length = 3 Then
            Msg("시간입력을 다시 해주세요!!" & vbCrLf & "예) 오후 3시 30분 -> 1530")
            Exit Sub
        End If

        Dim SQL As String

        SQL = " INSERT INTO catheterlist (
             ctl_auto, ctl_saup, ctl_weibgu, ctl_jinchal, ctl_chart, ctl_ibymd, ctl_insertymd, ctl_inserttime, ctl_removeymd, ctl_removetime,
             ctl_suname, ctl_gender, ctl_age, ctl_bscode, ctl_dc, 
             ctl_indate, ctl_update, ctl_dcdate, ctl_inuser, ctl_upuser, ctl_dcuser, ctl_insign, ctl_upsign, ctl_dcsign, 
             ctl_etc1, ctl_etc2, ctl_etc3, ctl_etc4, ctl_etc5 ) VALUES ( "

        ' auto is a Double taken from the label text by Val, so non-numeric text gives 0 and saves
        ' a new row.
        If auto > 0 Then
            SQL = SQL & $" {auto}, "
        Else
            SQL += " NULL, "
        End If

        SQL = SQL &
              $" '{EscapeSql(Saup)}', '{EscapeSql(Weibgu)}', '{EscapeSql(Jinchal)}', '{EscapeSql(Chart)}', '{EscapeSql(AdmissionYmd)}', '{EscapeSql(Replace(Cmodel.InsertDate, "-", ""))}', '{EscapeSql(Replace(Cmodel.iTime, ":", ""))}',
             '{EscapeSql(Replace(Cmodel.RemoveDate, "-", ""))}', '{EscapeSql(Replace(Cmodel.rTime, ":", ""))}', '{EscapeSql(suName)}', '{EscapeSql(gubun)}', '{EscapeSql(gender)}', '{EscapeSql(bsCode)}', '0', "

        ' For an update ctl_update and ctl_upuser get the timestamp and user; for a new row
        ' ctl_indate and ctl_inuser do, and the other audit columns stay empty.
        If auto > 0 Then
            SQL = SQL & $" '', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '{CurrentUser.ID}', '', '', '', '', "
        Else
            SQL = SQL & $" DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '{CurrentUser.ID}', '', '', '', '', '', "
        End If

        ' On a key clash only the listed columns are changed, so the creation time, creating user
        ' and patient fields of the existing row are kept.
        SQL = SQL & " '', '', '', '', '' )
             ON DUPLICATE KEY UPDATE
             ctl_saup = VALUES(ctl_saup),
             ctl_insertymd = VALUES(ctl_insertymd), 
             ctl_inserttime = VALUES(ctl_inserttime),
             ctl_removeymd = VALUES(ctl_removeymd) ,
             ctl_removetime = VALUES(ctl_removetime),
             ctl_update = VALUES(ctl_update),
             ctl_upuser = VALUES(ctl_upuser)"

        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        Msg("저장되었습니다.")

        '전체저장 후 초기화
        Init()
        ' After Init, the all-patient list is reloaded in whichever mode box is checked; with none
        ' checked it is left as it was.
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        '전체초기화
        Init()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click

        ' Disposing the form closes it and frees its controls.
        Me.Dispose()

    End Sub

    Private Sub 삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 삭제ToolStripMenuItem.Click

        ' The context menu and the delete button both send the current sheet selection to
        ' DeleteCtl.
        DeleteCtl(sprSelectionList())

    End Sub
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        DeleteCtl(sprSelectionList())

    End Sub

    Private Sub btnInputDel_Click(sender As Object, e As EventArgs) Handles btnInputDel.Click

        dti_insertYmd.Value = Nothing

    End Sub

    Private Sub btnRemoveDel_Click(sender As Object, e As EventArgs) Handles btnRemoveDel.Click

        dti_removeYmd.Value = Nothing

    End Sub

    Private Sub btnInputtimeDel_Click(sender As Object, e As EventArgs) Handles btnInputtimeDel.Click

        txtiTime.Text = ""

    End Sub

    Private Sub btnRemovetimeDel_Click(sender As Object, e As EventArgs) Handles btnRemovetimeDel.Click

        txtrTime.Text = ""

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' An empty patient list stops printing with a message; otherwise sprList goes to PrintLoad
        ' with mode "2".
        If ListSheet.RowCount = 0 Then
            Msg("출력할 내용이 없습니다.")
            Exit Sub
        End If

        PrintLoad(sprList, "2")

    End Sub

#End Region

End Class
