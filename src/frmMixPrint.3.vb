' Builds the filter combo boxes of the mixed print form and loads the patient list for the
' selected tab. SaupComboset fills the business combo and resets the dates; JinchalComboset and
' YongbupComboSet take their keys from that combo, the start date and the doctor combo, so they
' depend on those controls already holding values. ListLoad reads all the filters, checks the
' business code and permission, and sends them to one list loader per tab. BarList fills sprList
' one patient row at a time, and calls BarRead only when the patient key changes.
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "사업자 코드 wsRec.BDName 에 셋팅"
    ''' <summary>
    ''' Fills cmbSaup with each distinct business code as "code 사업자". The first two characters of
    ''' this text are read back as the business code by YongbupComboSet and ListLoad. The Hanbang
    ''' flag decides which side of the doctor_kwamok split of 80 is read.
    ''' </summary>
    Private Sub SaupComboset()
        Dim dt As DataTable
        Dim SQL As String

        '  Modified 199/11/01 ComboBox에 항목이 1개이면 Disable시킨다.
        SQL = " Select doctor_saup FROM doctor "
        If Hanbang = False Then
            SQL += " WHERE doctor_kwamok < 80 "
        Else
            SQL += " WHERE doctor_kwamok >= 80 "
        End If
        SQL += " GROUP BY doctor_saup "
        SQL += " ORDER BY doctor_saup ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' On no rows the method returns before setting the date pickers and the tab, so they keep
        ' their earlier values.
        If dt.Rows.Count = 0 Then
            cmbSaup.Enabled = False
            Exit Sub
        End If

        For Each row As DataRow In dt.Rows
            cmbSaup.Items.Add(row("doctor_saup") & " 사업자")
        Next

        dt = Nothing

        If cmbSaup.Items.Count > 0 Then cmbSaup.SelectedIndex = 0
        ' A single business is selected and locked; with several, the first is preselected and the
        ' user can change it.
        If cmbSaup.Items.Count = 1 Then
            cmbSaup.Enabled = False
        End If

        ' The start date is reset only when no chart number is typed; the end date is always
        ' reset.
        If txtChart.Text = "" Then dtiSymd.Value = Date.Now()
        dtiEymd.Value = Date.Now()
        stabList.SelectedTabIndex = 0

    End Sub

#End Region
#Region "진찰의 코드 wsRec.DrCode 에 셋팅"
    ''' <summary>
    ''' Lists each doctor active on the start date under a leading "00  전체" entry, whose "00" the
    ''' other loaders read as no doctor filter. The item count is therefore at least one, and a
    ''' count of exactly one means no doctor matched.
    ''' </summary>
    Private Sub JinchalComboset()
        Dim dt As DataTable
        Dim Sql As String
        Dim YMD As String

        Dim OldDrCode As String
        Dim NewDrCode As String

        YMD = Format(dtiSymd.Value, "yyyyMMdd")
        OldDrCode = ""

        ' 진찰의 콤보박스
        cmbJinchal.Items.Clear()
        cmbJinchal.Items.Add("00  전체")

        Sql = " Select doctor_code, doctor_myung FROM doctor "
        ' Dates are yyyyMMdd strings, so string comparison orders them. A doctor counts when their
        ' doctor_ymd is not later than YMD and either doctor_jungji is empty or falls on or after
        ' YMD.
        Sql += " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & YMD & "' ) "
        Sql += " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & YMD & "' AND doctor_jungji >= '" & YMD & "' )) "
        Sql += " ORDER BY doctor_code ASC, doctor_ymd DESC "


        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                NewDrCode = Trim(row("doctor_code") & "")
                ' Rows come sorted by code, then newest doctor_ymd first, so only the first row of
                ' each code is kept. For example, rows 05 (newest), 05 (older) and 07 give the
                ' items "05 name" and "07 name", and the name comes from the newest 05 row.
                If Trim(OldDrCode) <> Trim(NewDrCode) Then
                    cmbJinchal.Items.Add(NewDrCode & " " & Trim(row("doctor_myung")))
                    OldDrCode = Trim(NewDrCode)
                End If
            Next
        End If

        dt = Nothing

        If cmbJinchal.Items.Count > 0 Then cmbJinchal.SelectedIndex = 0
        If cmbJinchal.Items.Count = 1 Then cmbJinchal.Enabled = False

    End Sub
#End Region

#Region "외래 신환 분류 재정립 2013년 02월 27일"
    ''' <summary>
    ''' Rebuilds cmbBD with "전체" followed by "station name" items. ListLoad takes the first two
    ''' characters of the text as the station, and "전체" gives Val 0, which means no station.
    ''' </summary>
    Private Sub BDComboSet()
        Dim CB As DevComponents.DotNetBar.Controls.ComboBoxEx
        Dim dt As DataTable
        Dim SQL As String
        Dim BscodeTmp As String

        CB = cmbBD
        BscodeTmp = CB.Text

        CB.Items.Clear()
        CB.Items.Add("전체")
        CB.Text = BscodeTmp

        SQL = " SELECT bsb_station, bsb_stationname FROM bsbase "
        SQL += " WHERE bsb_index = '1' "
        SQL += " ORDER BY bsb_station ASC "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each row As DataRow In dt.Rows
                cmbBD.Items.Add(Trim(row("bsb_station")) & " " & Trim(row("bsb_stationname")))
            Next
        End If

        dt = Nothing

        ' This selects the first entry, "전체", whatever text was restored above.
        cmbBD.SelectedIndex = 0

    End Sub
#End Region
#Region "병실콤보셋팅"
    ''' <summary>
    ''' Fills cmbYongbup with the distinct jy_yongbup codes prescribed on the start date for the
    ''' chosen business, visit kind and doctor, each followed by the br_myung looked up for it.
    ''' </summary>
    Private Sub YongbupComboSet()
        Dim dt As DataTable
        Dim Sql As String
        Dim Ymd As String

        Dim Saup As String
        Dim DrCode As String

        Saup = Mid(cmbSaup.Text, 1, 2)
        If IsNumeric(Saup) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Ymd = Format(dtiSymd.Value, "yyyyMMdd")
        DrCode = Mid(cmbJinchal.Text, 1, 2)

        cmbYongbup.Items.Clear()
        cmbYongbup.Items.Add("00         전     체")

        ' The table name is the business database plus "jy" and the yyyyMM part of the start date,
        ' so each month has its own table.
        Sql = " SELECT DISTINCT jy_yongbup FROM  " & DBNAME & Saup & ".jy" & Mid(Ymd, 1, 6) & " "
        Sql += " WHERE  jy_saup = '" & Saup & "' "
        Sql += " AND jy_weibgu = '" & VisitKind & "' "
        If DrCode <> "00" Then Sql += " AND jy_jinchal = '" & DrCode & "' "
        Sql += " AND jy_ymd = '" & Ymd & "' "
        Sql += " AND jy_hcode = '03' "
        Sql += " AND (jy_mcode = '10') "
        Sql += " AND jy_yscode <> ''"
        Sql += " AND jy_yongbup <> '' "
        Sql += " AND jy_dc <> '1' "
        Sql += " ORDER BY jy_yongbup ASC "

        dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        ' When nothing matches, only the "00" entry remains and no selection is made.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' The rows are copied into an array so that dt can be reused for the name lookups inside
        ' the loop.
        Dim allrow() As DataRow = dt.Select()
        dt = Nothing

        For Each row In allrow
            Dim tmpyb As String

            tmpyb = Trim(row("jy_yongbup") & "")

            Sql = " SELECT br_myung FROM br "
            ' The name key is "13" followed by the trimmed code. A code with no br row is left out
            ' of the combo.
            Sql = Sql & " WHERE br_code = '" & "13" & Trim(row("jy_yongbup") & "") & "' "

            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                ' LSet pads the code to 10 characters, so "A1" becomes "A1" plus eight spaces,
                ' then two more spaces before the name, which keeps the names aligned.
                cmbYongbup.Items.Add(LSet(tmpyb, 10) & Space(2) & Trim(dt.Rows(0)("br_myung") & ""))
            End If
            dt = Nothing
        Next

        If cmbYongbup.Items.Count > 0 Then cmbYongbup.SelectedIndex = 0

    End Sub

#End Region

#Region "List 불러오기" '15157 추가
    ''' <summary>
    ''' Returns True after loading, and False through Return Nothing when the business text is not
    ''' numeric or the permission check fails. Gubun is not read.
    ''' </summary>
    Friend Function ListLoad(Optional ByVal Gubun As Integer = 0) As Boolean
        Dim SaupTmp As String = Mid(cmbSaup.Text, 1, 2)

        If IsNumeric(SaupTmp) = False Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return Nothing
        End If

        Dim YmdTmp As String = Format(dtiSymd.Value, "yyyyMMdd")
        Dim DrCodeTmp As String = Mid(cmbJinchal.Text, 1, 2)
        Dim Station As String = Mid(cmbBD.Text, 1, 2)
        Dim stationSeek As String = ""
        Dim Chart As String = ""

        ' A chart filter is used only when the text is numeric and above zero, and it is cut to 8
        ' characters after trimming.
        If Val(txtChart.Text) > 0 Then
            Chart = Strings.Left(Trim(txtChart.Text), 8)
        End If

        ' When cmbBD2 holds "00", the station comes from cmbBD: a non-numeric or zero code becomes
        ' "00" with no station list, and otherwise modDataSeek.stationSeek builds the list. Any
        ' other cmbBD2 value is used directly as the station list.
        If cmbBD2.SelectedValue = "00" Then
            If Val(Station) < 1 Then
                Station = "00"
            Else
                stationSeek = modDataSeek.stationSeek(Station)
            End If
        Else
            stationSeek = cmbBD2.SelectedValue
        End If


        ' The Hanbang path calls ChoepList without the permission check and without the sort or
        ' print options.
        If Hanbang = True Then
            ChoepList(SaupTmp, YmdTmp, Chart, DrCodeTmp, stationSeek)
        Else
            If AuthChk(CurrentUser, "수액바코드출력", "S", True) = False Then
                Return Nothing
            End If

            Dim lsortType As Integer, lPrintType As Integer
            Dim jrTbl As String
            Dim JyTbl As String

            ' Array.IndexOf returns the index of the first checked option, or -1 when none is
            ' checked. For example, only optChart checked gives {False, True, False}, so the value
            ' is 1, which is chart order in BarList; -1 falls to BarList's Case Else.
            lsortType = Array.IndexOf({optBD.Checked, optChart.Checked, optSuname.Checked}, True)
            lPrintType = Array.IndexOf({optAll.Checked, optOK.Checked, optNo.Checked}, True)

            jrTbl = "jr" & Mid(YmdTmp, 1, 6)
            JyTbl = "jy" & Mid(YmdTmp, 1, 6)

            ' The loaders call Application.DoEvents, so the filter panel is disabled to stop
            ' filter changes while a list is loading.
            pnlTop.Enabled = False
            Select Case TabGubun
                Case SelectedTab.수액
                    BarList(SaupTmp, YmdTmp, DrCodeTmp, Station, lsortType, lPrintType, DBNAME & SaupTmp, jrTbl, JyTbl, Chart, stationSeek)
                Case SelectedTab.투약, SelectedTab.약카드
                    ToyakBarList(SaupTmp, YmdTmp, DrCodeTmp, Station, lsortType, lPrintType, DBNAME & SaupTmp, jrTbl, JyTbl, Chart, stationSeek)
                Case SelectedTab.주사
                    JusaBarList(SaupTmp, YmdTmp, DrCodeTmp, Station, lsortType, lPrintType, DBNAME & SaupTmp, jrTbl, JyTbl, Chart, stationSeek)
                Case SelectedTab.표지
                    PyojiBarList(SaupTmp, Station, lsortType, lPrintType, Chart, stationSeek)
            End Select

            pnlTop.Enabled = True
        End If

        Return True

    End Function

#End Region

    ''' <summary>
    ''' Selects the patients for the date, then for each row builds tListRec and passes it to
    ''' BarRead, which is called only when the patient key changes, and draws a blue separator under
    ''' the last filled row. Progress is shown through BarShow, BarValue and BarDispose.
    ''' </summary>
    Private Sub BarList(Saup As String, Ymd As String, Jin As String, bDong As String, sortType As Integer, PrintType As Integer,
                        DBName As String, jrTbl As String, JyTbl As String, sChart As String, Optional stationSql As String = "")

        Dim i As Integer, iRow1 As Integer, iRow2 As Integer
        Dim tmpPrevKey As String, PrevKey As String

        Dim dt As DataTable
        Dim Sql As String
        Dim ListCount As Integer

        '-- 수액 --
        'Soonbu 관련
        Dim tListRec As ToyakListRecord
        tListRec = Nothing
        '--- 수액 ---

        iRow1 = 0 : iRow2 = 0 : i = 0
        tmpPrevKey = ""

        sprList.Sheets(0).RowCount = 0
        BarShow(sprList, "조회 준비 중...")

        ' 1.대상자를 SELECT 한다.
        If Trim(VisitKind) = "1" Then ' 외래
            '2012.02.27 외래 신환 분류 변경
            Sql = " SELECT jr_auto, jr_chart, it_fymd, it_ibymd, it_teymd, it_gubun, jr_yuhyung, jr_jinchal, jr_suname, jr_birthday, jr_sex, jr_age, ch_jabo FROM " & jrTbl & ", " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "
            Sql += " WHERE it_chart = ch_chart "
            Sql += " AND it_ibymd = ch_ibymd "
            Sql += " AND it_chart = jr_chart "
            Sql += " AND jr_weibgu = '1' "
            Sql += " AND jr_ymd = '" & Ymd & "' "
            ' A row with it_gubun other than "2" needs ch_gubun below "1" and an empty ch_endymd.
            ' A row with it_gubun "2" needs Ymd to fall between it_ibymd and it_teymd and within
            ' the ch start and end dates.
            Sql += " AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ch_gubun < '1' AND ch_endymd = '' )  "  ' 이관, 외출제외
            Sql += " OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND it_teymd >= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND ch_endymd >= '" & Ymd & "' )) "
            ' stationSql is placed in an IN list and matched against the first three characters of
            ' it_bscode.
            If Not Trim(stationSql) = "" Then Sql += " AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
            Sql += " AND ch_kwamok < '80' "
            ' Backslashes are doubled and quotes doubled before the chart is embedded in the SQL.
            If Not Trim(sChart) = "" Then Sql += " AND jr_chart = '" & Replace(Replace(sChart, "\", "\\"), "'", "''") & "' "
            Sql += " AND jr_dc <> '1' "
            Select Case sortType
                Case 1 ' 차트순
                    Sql += " ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case 2 ' 성명순
                    Sql += " ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    'Modified  1999/11/01  병동순 추가
                    Sql += " ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        Else ' 입원
            ' This branch filters on jr_saup and ignores stationSql. Its Case Else sorts the same
            ' way as chart order.
            Sql = " SELECT * FROM " & jrTbl & "  "
            Sql += " WHERE jr_saup = '" & Saup & "' "
            Sql += " AND jr_weibgu = '2' "
            Sql += " AND jr_ymd = '" & Ymd & "' "
            If Not Trim(sChart) = "" Then Sql += " AND jr_chart = '" & Replace(Replace(sChart, "\", "\\"), "'", "''") & "' "
            Sql += " AND jr_dc <> '1' "
            Select Case sortType
                Case 1 ' 차트순
                    Sql += " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case 2 ' 성명순
                    Sql += " ORDER BY jr_suname ASC, jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    Sql += " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select

        End If

        dt = My_SELECT(myCon, Sql, DBName)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            ' The progress bar is closed before the early exit so it is not left open.
            BarDispose()
            Exit Sub
        Else
            ListCount = dt.Rows.Count()
        End If

        For Each row As DataRow In dt.Rows

            Application.DoEvents()

            i += 1
            Dim oConsult As String, tmpResult As String

            tListRec.jrAuto = row("jr_auto")
            tListRec.Saup = Trim(Saup)
            tListRec.Chart = Trim(row("jr_chart") & "")

            '자보 환자 / 동의 확인
            tListRec.oConsult = False
            ' Every field is reset on each row so that values from the previous patient are not
            ' carried into a row that does not set them, such as the outpatient-only fields.
            tListRec.FIbymd = ""
            tListRec.Ibymd = ""
            tListRec.Teymd = ""
            tListRec.Gubun = "0"
            tListRec.Jabo = "0"
            tListRec.bsCode = ""
            If Trim(VisitKind) = "1" Then
                tListRec.FIbymd = Trim(row("it_fymd") & "")
                tListRec.Ibymd = Trim(row("it_ibymd") & "")
                tListRec.Teymd = Trim(row("it_teymd") & "")
                tListRec.Gubun = Trim(row("it_gubun") & "")

                'Modified 2009년 07월 14일
                tListRec.Jabo = Trim(row("ch_jabo") & "")

                '2012.02.27 외래 신환 분류 변경
                tmpResult = ""
                Call IbwonJinchal(tListRec.Chart, tListRec.Ibymd, Ymd, tListRec.bsCode, tmpResult)
                ' 2007년 08월 21일 외래 동의 확인
                tListRec.Yuhyung = Trim(row("jr_yuhyung") & "")
                tListRec.Jinchal = Trim(row("jr_jinchal") & "")
                ' Consent is checked only when Jabo compares below "1" as a string, for example
                ' "0" or an empty value. Yuhyung and Jinchal are set just above because
                ' ConsultExist uses them.
                If Trim(tListRec.Jabo) < "1" Then
                    tmpResult = ""
                    tListRec.oConsult = ConsultExist(tListRec.Saup, "1", tListRec.Chart, tListRec.Yuhyung, tListRec.Jinchal, Ymd, tListRec.Ibymd, tmpResult, "")
                End If
            End If

            tListRec.Ymd = Ymd '2008년 06월 12일
            tListRec.Yuhyung = Trim(row("jr_yuhyung") & "")
            tListRec.Jinchal = Trim(row("jr_jinchal") & "")
            tListRec.Suname = Trim(row("jr_suname") & "")
            Dim tmpbirth As String = Trim(row("jr_birthday") & "")
            tListRec.Sex = Trim(row("jr_sex") & "")
            tListRec.Age = Trim(row("jr_age") & "")

            'List Setting
            PrevKey = tListRec.Saup & tListRec.Chart & tListRec.Yuhyung & tListRec.Jinchal & tListRec.Ymd
            ' The key joins the business, chart, yuhyung, jinchal and date. Two adjacent rows for
            ' chart 123, yuhyung 1 and jinchal 05 call BarRead once.
            If Not Trim(tmpPrevKey) = Trim(PrevKey) Then
                BarRead(DBName, JyTbl, Ymd, tListRec, PrintType, Jin)
                tmpPrevKey = Trim(PrevKey)

            End If

            With sprList.Sheets(0)
                Dim LastRow As Integer
                ' The last non-empty data row plus one is the number of filled rows, so 0 means
                ' nothing has been written yet.
                LastRow = sprList.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                If LastRow > 0 Then
                    '2012.03.27 외래인 경우 행구분선 표시
                    If iRow2 < (ListCount - 1) Then
                        For c As Integer = 0 To .ColumnCount - 1
                            '2012.03.27 성나이는 항상 표시되기 때문에 구분선이 표시되지 않는 느낌이라서 추가
                            If c = .Columns("성나이").Index Then
                                CellX(sprList.Sheets(0), LastRow - 1, c).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, True, True)
                            Else
                                CellX(sprList.Sheets(0), LastRow - 1, c).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, False, True)
                            End If
                        Next
                    End If
                    iRow2 = iRow2 + 1
                End If
            End With
            BarValue(i, ListCount, "조회 중...")
        Next

        With sprList.Sheets(0)
            ' Trims the sheet to the last row that holds data.
            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End With

        BarDispose()

        dt = Nothing '2013년 05월 30일  메모리 해제

    End Sub

End Class
