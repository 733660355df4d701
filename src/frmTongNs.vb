' Tallies nursing-record entries for a date range and prints them from a two-sheet grid. mSearch
' reads the distinct patient and date rows already in nsdrg. For each patient and month it scans
' that month's jy table for injection rows and for treatment rows whose linked yj code is in a
' fixed list, then updates or inserts matching nsdrg entries. ListLoad then groups the non-zero
' nsdrg entries into whichever sheet is active. Environment_Setting must run after Hanbang and
' CalYmd are set, and it opens the gate FormLoad that com_bydong_SelectedValueChanged checks;
' TongNSPrint keeps the chosen printer settings in PrintSetting between prints.
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient
Imports cspModCommon

Public Class frmTongNs
    ''' <summary>
    ''' User record that gates the form: aSelect and aPrint must trim to "1" for search and print,
    ''' and in Load a Bu of "11" sets the ward combo from Jinchal.
    ''' </summary>
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Read only by Environment_Setting: False takes WSREC.JinryoDir as the database prefix, True
    ''' takes WSREC.MisDir.
    ''' </summary>
    Public Hanbang As Boolean = False   '한방여부

    ''' <summary>
    ''' Prefix that mSearch joins with com_saup's selected value to name the database holding the
    ''' monthly jy tables; nsdrg itself is always read from WSREC.DBDir.
    ''' </summary>
    Private DBNAME As String = ""
    ''' <summary>
    ''' Stays False until Environment_Setting has filled the combos, so the ward-change handler
    ''' ignores the change events raised while they are being loaded.
    ''' </summary>
    Private FormLoad As Boolean = False

    ''' <summary>
    ''' Nothing until the first confirmed print dialog; after that it holds those settings and is
    ''' handed back to the next dialog.
    ''' </summary>
    Private PrintSetting As System.Drawing.Printing.PrinterSettings   '프린트설정

    ''' <summary>
    ''' Optional start day as eight digits in yyyyMMdd order; when empty both pickers fall back to
    ''' today.
    ''' </summary>
    Public CalYmd As String = ""

    ''' <summary>
    ''' Reads Hanbang and CalYmd, so both have to be set before this runs; it fills the ward combo
    ''' before the sub-combo because the sub-combo list depends on the ward value.
    ''' </summary>
    Sub Environment_Setting()

        '환경설정 구분
        If Hanbang = False Then
            DBNAME = modCommon.WSREC.JinryoDir
        Else
            DBNAME = modCommon.WSREC.MisDir
        End If

        If CalYmd <> "" Then
            ' Val turns the digit string into a number and the "0000-00-00" pattern inserts
            ' dashes, so an eight-digit yyyyMMdd value becomes yyyy-MM-dd; start and end get the
            ' same day.
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
            dt_eYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Value = Date.Now
            dt_eYmd.Value = Date.Now
        End If

        MCombox_Bsbase(com_bydong)
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

        MCombox_Saup(com_saup, lab_saup, False)

        ' Set last so that later ward changes, made by the user, refill the sub-combo.
        FormLoad = True
    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        spr_List.Sheets(0).RowCount = 0
        spr_List.Sheets(1).RowCount = 0

    End Sub

    ''' <summary>
    ''' Copies matching order rows from the monthly jy tables into nsdrg, then reloads the grid
    ''' through ListLoad with the same station filter. It only adds J-1, K-1-a and K-2 entries for
    ''' patients who already have at least one nsdrg row in the range.
    ''' </summary>
    Private Sub mSearch()
        Dim iDs As DataTable
        Dim iDs1 As DataTable
        Dim iDs2 As DataTable

        Dim SqlStr As String

        Dim stationSql As String = ""

        Dim mJepCode As String
        Dim mBName As String
        Dim mCh As String = ""
        Dim uChart As String = ""
        Dim uMonth As String = ""

        Dim mChart As String = ""
        Dim mHaesu As String = ""
        Dim mBigo As String = ""

        ' Anything but "1" in aSelect, after trimming, stops the search before any query.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        mJepCode = com_saup.SelectedValue
        mBName = com_bydong.SelectedValue

        ' A sub-combo value of "00" means the whole ward: a ward value below 1 numerically (such
        ' as "00") means no station filter, otherwise stationSeek builds the list. A specific
        ' sub-combo value is used as the list as it stands; either way the text is placed inside
        ' IN ( ... ) below.
        If com_bydong2.SelectedValue = "00" Then
            If Val(mBName) < 1 Then
                mBName = "00"
            Else
                stationSql = stationSeek(mBName)
            End If
        Else
            stationSql = com_bydong2.SelectedValue
        End If

        ' yyyyMMdd strings, so the string comparisons against nsd_ymd and jy_ymd follow calendar
        ' order.
        Dim tSdate As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim tEdate As String = Format(dt_eYmd.Value, "yyyyMMdd")

        SqlStr = ""
        ' The chart-then-date order from the ORDER BY below is what lets the loop detect each new
        ' patient or month by comparing with the previous row.
        SqlStr = SqlStr & vbLf & "SELECT DISTINCT nsd_chart, nsd_ymd, nsd_suname, nsd_sex, nsd_nai, nsd_bscode"
        SqlStr = SqlStr & vbLf & "FROM nsdrg "
        SqlStr = SqlStr & vbLf & "WHERE nsd_ymd >= '" & tSdate & "' "
        SqlStr = SqlStr & vbLf & "  AND nsd_ymd <= '" & tEdate & "' "

        ' With the all-charts box cleared, only the chart typed in txt_chart is searched.
        If chk_ChartAll.Checked = False Then
            SqlStr = SqlStr & vbLf & "  AND nsd_chart = '" & MySqlHelper.EscapeString(Trim(txt_chart.Text)) & "' "
        End If

        If Trim(stationSql) <> "" Then
            SqlStr = SqlStr & vbLf & " AND LEFT(nsd_bscode, 3) IN ( " & stationSql & " ) "
        End If

        SqlStr = SqlStr & vbLf & " ORDER BY nsd_chart, nsd_ymd, nsd_code "

        ' Driving rows come from nsdrg in WSREC.DBDir; an empty result skips straight to ListLoad.
        iDs = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        If iDs.Rows.Count > 0 Then

            For i As Integer = 0 To iDs.Rows.Count - 1

                mCh = Trim(iDs.Rows(i).Item("nsd_chart") & "")

                ' Rows come back ordered by chart and date, so this block runs once per patient and
                ' month, on the first row for that chart in that month. That row's name, sex, age and
                ' bscode are copied into every entry inserted for the patient from that month's table.
                If uChart <> mCh Or uMonth <> Mid(Trim(iDs.Rows(i).Item("nsd_ymd") & ""), 1, 6) Then
                    '투약

                    JYTABLE = "jy" & Mid(Trim(iDs.Rows(i).Item("nsd_ymd") & ""), 1, 6)

                    ' JYTABLE is "jy" plus the first six characters of nsd_ymd, one table per
                    ' month. The date filter still uses the full search range, so a range spanning
                    ' two months reaches the second month's table when that month's first row for
                    ' the patient arrives.
                    SqlStr = ""
                    SqlStr = SqlStr & vbLf & "SELECT  jy_ymd, jy_hcode, jy_mcode, jy_haesu "
                    SqlStr = SqlStr & vbLf & "FROM " & JYTABLE
                    SqlStr = SqlStr & vbLf & "WHERE jy_ymd >= '" & tSdate & "' "
                    SqlStr = SqlStr & vbLf & "  AND jy_ymd <= '" & tEdate & "' "
                    ' Only rows with jy_weibgu '1' and jy_dc '0' count, and only hcode '04' with
                    ' mcode '10' or '20'.
                    SqlStr = SqlStr & vbLf & "  AND jy_weibgu ='1' "
                    SqlStr = SqlStr & vbLf & "  AND jy_chart ='" & MySqlHelper.EscapeString(mCh) & "' "
                    SqlStr = SqlStr & vbLf & "  AND (jy_hcode ='04' AND (jy_mcode ='10' OR jy_mcode ='20')) "
                    SqlStr = SqlStr & vbLf & "  AND jy_dc ='0' "

                    iDs1 = My_SELECT(myCon, SqlStr, DBNAME & mJepCode)

                    If iDs1.Rows.Count > 0 Then

                        For k As Integer = 0 To iDs1.Rows.Count - 1
                            ' hcode 04 with mcode 10 becomes entry code J-1, and mcode 20 becomes
                            ' K-1-a. Each code gets its own fixed description, which is stored in
                            ' nsd_neyong.
                            If Trim(iDs1.Rows(k).Item("Jy_hcode") & "") = "04" And Trim(iDs1.Rows(k).Item("jy_mcode") & "") = "10" Then
                                mChart = "J-1"
                                mBigo = "주사제 투여 횟수"
                            ElseIf Trim(iDs1.Rows(k).Item("Jy_hcode") & "") = "04" And Trim(iDs1.Rows(k).Item("jy_mcode") & "") = "20" Then
                                mChart = "K-1-a"
                                mBigo = "정맥주사에 의한 투약"
                            End If

                            ' Looks for a live (nsd_dc '0') nsdrg entry for the same chart, day
                            ' and entry code, so each order day is recorded at most once per code.
                            SqlStr = ""
                            SqlStr = SqlStr & vbLf & "SELECT nsd_auto"
                            SqlStr = SqlStr & vbLf & "FROM nsdrg "
                            SqlStr = SqlStr & vbLf & "WHERE nsd_chart = '" & MySqlHelper.EscapeString(mCh) & "' "
                            SqlStr = SqlStr & vbLf & "  AND nsd_ymd = '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_ymd") & "")) & "' "
                            SqlStr = SqlStr & vbLf & "  AND nsd_code = '" & mChart & "' "
                            SqlStr = SqlStr & vbLf & "  AND nsd_dc ='0' "

                            iDs2 = My_SELECT(myCon, SqlStr, WSREC.DBDir)

                            ' An existing entry only has its update time, user and computer name
                            ' refreshed from the first match. Its count in nsd_chk is left as it
                            ' was, so a second jy row for the same day and code does not add to
                            ' it.
                            If iDs2.Rows.Count > 0 Then

                                SqlStr = ""
                                SqlStr = SqlStr & vbLf & "UPDATE nsdrg SET "
                                SqlStr = SqlStr & vbLf & "      nsd_update = DATE_FORMAT(Now(), '%Y%m%d%H%i%s') "
                                SqlStr = SqlStr & vbLf & "    , nsd_upuser = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "' "
                                SqlStr = SqlStr & vbLf & "    , nsd_comname = '" & MySqlHelper.EscapeString(COMNAME & "") & "' "
                                SqlStr = SqlStr & vbLf & "WHERE nsd_auto = " & Trim(iDs2.Rows(0).Item("nsd_auto") & "")

                                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

                            Else
                                ' New entry: nsd_nsauto is 0, nsd_chk takes jy_haesu, and name,
                                ' sex, age and bscode come from the driving row i. REPLACE INTO
                                ' overwrites a row that collides on a unique key instead of
                                ' failing.
                                SqlStr = ""
                                SqlStr = SqlStr & vbLf & "REPLACE INTO nsdrg (  nsd_nsauto, nsd_ymd, nsd_chart, nsd_suname, nsd_sex, nsd_nai, "
                                SqlStr = SqlStr & vbLf & " nsd_bscode, nsd_code, nsd_neyong, nsd_chk,  nsd_indate, nsd_inuser, nsd_comname ) VALUES "
                                SqlStr = SqlStr & vbLf & " (   0, '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_ymd") & "")) & "', '" & MySqlHelper.EscapeString(mCh) & "', '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_suname") & "")) & "', "
                                SqlStr = SqlStr & vbLf & " '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_sex") & "")) & "', '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_nai") & "")) & "',  '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_bscode") & "")) & "', "
                                SqlStr = SqlStr & vbLf & " '" & mChart & "', '" & mBigo & "', '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_haesu") & "")) & "', DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "', "
                                SqlStr = SqlStr & vbLf & " '" & MySqlHelper.EscapeString(COMNAME & "") & "' ) "

                                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

                            End If

                            ' Released before the next jy row so each existence check starts
                            ' fresh.
                            iDs2 = Nothing
                        Next

                    End If

                    iDs1 = Nothing

                    '처치
                    SqlStr = ""
                    ' Treatment rows join the month table to cs2002.yj through jy_yscode =
                    ' ys_code, and keep only hcode '06', mcode '11' and the listed jk_ycode
                    ' values. jk_kormyung is read for the note column.
                    SqlStr = SqlStr & vbLf & "SELECT a.jy_ymd,  a.jy_hcode, a.jy_mcode, a.jy_haesu, b.jk_ycode, b.jk_kormyung "
                    SqlStr = SqlStr & vbLf & "FROM " & JYTABLE & " a, cs2002.yj b "
                    SqlStr = SqlStr & vbLf & "WHERE a.jy_yscode = b.ys_code "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_ymd >= '" & tSdate & "' "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_ymd <= '" & tEdate & "' "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_weibgu ='1' "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_chart ='" & MySqlHelper.EscapeString(mCh) & "' "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_hcode ='06' and a.jy_mcode = '11' "
                    SqlStr = SqlStr & vbLf & "  AND b.jk_ycode in ( 'MM102', 'MM103', 'MM105', 'MM047', 'MM048', 'MM111', 'MM112', 'MM113', 'MM114', 'MM120', 'MM131','MM132', 'MM141', 'MM142', 'MM143', 'MM151', 'MM290', 'MM301', 'MM302', 'MX141')  "
                    SqlStr = SqlStr & vbLf & "  AND a.jy_dc ='0' "

                    iDs1 = My_SELECT(myCon, SqlStr, DBNAME & mJepCode)

                    If iDs1.Rows.Count > 0 Then

                        For k As Integer = 0 To iDs1.Rows.Count - 1
                            ' Every row of this query maps to the single entry code K-2, whichever
                            ' listed jk_ycode matched.
                            mChart = "K-2"
                            mBigo = "전문 재활 치료"

                            ' The treatment name from yj goes into nsd_bigo, which is why this
                            ' insert has one more column than the injection insert.
                            mHaesu = Trim(iDs1.Rows(k).Item("jk_kormyung") & "")

                            SqlStr = ""
                            SqlStr = SqlStr & vbLf & "SELECT nsd_auto"
                            SqlStr = SqlStr & vbLf & " FROM nsdrg "
                            SqlStr = SqlStr & vbLf & " WHERE nsd_chart = '" & MySqlHelper.EscapeString(mCh) & "' "
                            SqlStr = SqlStr & vbLf & "   AND nsd_ymd = '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_ymd") & "")) & "' "
                            SqlStr = SqlStr & vbLf & "   AND nsd_code = '" & mChart & "' "
                            SqlStr = SqlStr & vbLf & "   AND nsd_dc ='0' "

                            iDs2 = My_SELECT(myCon, SqlStr, WSREC.DBDir)

                            ' The same rule as for injections: an existing live K-2 entry for that
                            ' chart and day only gets its audit fields refreshed.
                            If iDs2.Rows.Count > 0 Then

                                SqlStr = ""
                                SqlStr = SqlStr & vbLf & "UPDATE nsdrg SET "
                                SqlStr = SqlStr & vbLf & "      nsd_update = DATE_FORMAT(Now(), '%Y%m%d%H%i%s') "
                                SqlStr = SqlStr & vbLf & "    , nsd_upuser = '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "' "
                                SqlStr = SqlStr & vbLf & "    , nsd_comname = '" & MySqlHelper.EscapeString(COMNAME & "") & "' "
                                SqlStr = SqlStr & vbLf & "WHERE nsd_auto = " & Trim(iDs2.Rows(0).Item("nsd_auto") & "")

                                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

                            Else
                                ' Same insert as above plus nsd_bigo, filled from jk_kormyung.
                                SqlStr = ""
                                SqlStr = SqlStr & vbLf & "REPLACE INTO nsdrg (  nsd_nsauto, nsd_ymd, nsd_chart, nsd_suname, nsd_sex, nsd_nai, "
                                SqlStr = SqlStr & vbLf & " nsd_bscode, nsd_code, nsd_neyong, nsd_chk, nsd_bigo, nsd_indate, nsd_inuser, nsd_comname ) VALUES "
                                SqlStr = SqlStr & vbLf & " (   0, '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_ymd") & "")) & "', '" & MySqlHelper.EscapeString(mCh) & "', '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_suname") & "")) & "', "
                                SqlStr = SqlStr & vbLf & " '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_sex") & "")) & "', '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_nai") & "")) & "', '" & MySqlHelper.EscapeString(Trim(iDs.Rows(i).Item("nsd_bscode") & "")) & "', "
                                SqlStr = SqlStr & vbLf & " '" & mChart & "', '" & mBigo & "', '" & MySqlHelper.EscapeString(Trim(iDs1.Rows(k).Item("jy_haesu") & "")) & "', '" & MySqlHelper.EscapeString(mHaesu) & "', "
                                SqlStr = SqlStr & vbLf & " DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '" & MySqlHelper.EscapeString(mUsrR.ID & "") & "', '" & MySqlHelper.EscapeString(COMNAME & "") & "' ) "

                                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

                            End If

                            iDs2 = Nothing
                        Next

                    End If

                    iDs1 = Nothing
                End If

                ' Remembered after every row, so the If above fires only when the chart or the
                ' yyyyMM month changes.
                uChart = mCh
                uMonth = Mid(Trim(iDs.Rows(i).Item("nsd_ymd") & ""), 1, 6)

            Next

        End If

        iDs = Nothing

        ' The grid is rebuilt from nsdrg with the same date, chart and station filters that drove
        ' the copy.
        ListLoad(stationSql)

    End Sub

    ''' <summary>
    ''' Fills only the active sheet from nsdrg. Sheet 0 groups by bscode, chart and code, and sheet
    ''' 1 groups by code and chart; the other sheet keeps whatever it showed before.
    ''' </summary>
    Private Sub ListLoad(Optional stationSql As String = "")
        Dim iDs As DataTable
        Dim SqlStr As String
        Dim mYmd1 As String
        Dim mYmd2 As String
        Dim vSheet As Integer

        Dim mChart As String = ""
        Dim uChart As String = ""

        mYmd1 = Format(dt_sYmd.Value, "yyyyMMdd")
        mYmd2 = Format(dt_eYmd.Value, "yyyyMMdd")

        If spr_List.ActiveSheetIndex = 0 Then
            vSheet = 0
        Else
            vSheet = 1
        End If

        SqlStr = ""
        SqlStr = SqlStr & vbLf & "SELECT nsd_bscode, nsd_chart, nsd_suname, nsd_sex, nsd_nai, nsd_code, nsd_neyong , nsd_bigo"
        ' tCnt adds nsd_chk over the group and dCnt counts its distinct days. For example, entries
        ' of 3 and 2 on two days give tCnt 5 and dCnt 2.
        SqlStr = SqlStr & vbLf & "     , sum(nsd_chk) as tCnt , count(distinct nsd_ymd) as dCnt"
        SqlStr = SqlStr & vbLf & "FROM nsdrg "
        SqlStr = SqlStr & vbLf & "WHERE nsd_ymd >= '" & mYmd1 & "' "
        SqlStr = SqlStr & vbLf & "  AND nsd_ymd <= '" & mYmd2 & "' "
        SqlStr = SqlStr & vbLf & "  AND nsd_dc ='0' "
        ' Live entries with a zero count are left out of both totals and the grid.
        SqlStr = SqlStr & vbLf & "  AND nsd_chk <> '0'"

        If chk_ChartAll.Checked = False Then
            SqlStr = SqlStr & vbLf & "    AND nsd_chart = '" & MySqlHelper.EscapeString(Trim(txt_chart.Text)) & "' "
        End If

        If Trim(stationSql) <> "" Then
            SqlStr = SqlStr & vbLf & " AND LEFT(nsd_bscode, 3) IN ( " & stationSql & " ) "
        End If

        ' The sheet that is active at search time decides the grouping, so switching sheets needs
        ' another search to fill the other one.
        If vSheet = 0 Then
            SqlStr = SqlStr & vbLf & " GROUP BY nsd_bscode, nsd_chart, nsd_code "
        Else
            SqlStr = SqlStr & vbLf & " GROUP BY nsd_code, nsd_chart "
        End If

        ' When none of the three sort buttons is checked, no ORDER BY is added.
        If rb_sort1.Checked = True Then
            SqlStr = SqlStr & vbLf & " ORDER BY nsd_bscode, nsd_code "
        ElseIf rb_sort2.Checked = True Then
            SqlStr = SqlStr & vbLf & " ORDER BY nsd_chart, nsd_code "
        ElseIf rb_sort3.Checked = True Then
            SqlStr = SqlStr & vbLf & " ORDER BY nsd_suname, nsd_code "
        End If

        iDs = My_SELECT(myCon, SqlStr, WSREC.DBDir)

        ' The sheet is emptied first, so a search with no rows leaves it empty and the print
        ' check stops.
        spr_List.Sheets(vSheet).RowCount = 0
        If iDs.Rows.Count > 0 Then

            ' The row count is sized to the result so every cell index i below exists.
            spr_List.Sheets(vSheet).RowCount = iDs.Rows.Count

            For i As Integer = 0 To iDs.Rows.Count - 1

                ' Chart and name together form the patient key that decides when the patient
                ' columns are written.
                mChart = Trim(iDs.Rows(i).Item("nsd_chart") & "") & Trim(iDs.Rows(i).Item("nsd_suname") & "")

                If vSheet = 0 Then
                    ' On sheet 0 the bscode, chart, name and sex/age cells are written only on the
                    ' first row of a consecutive run for one patient. They therefore show once per
                    ' patient when sorting by chart, but they may repeat under the other sorts,
                    ' where rows for one patient need not be adjacent.
                    If uChart <> mChart Then
                        spr_List.Sheets(0).Cells(i, 0).Value = Bstrim(iDs.Rows(i).Item("nsd_bscode"), "1")
                        spr_List.Sheets(0).Cells(i, 1).Value = Trim(iDs.Rows(i).Item("nsd_chart") & "")
                        spr_List.Sheets(0).Cells(i, 2).Value = Trim(iDs.Rows(i).Item("nsd_suname") & "")
                        spr_List.Sheets(0).Cells(i, 3).Value = Trim(iDs.Rows(i).Item("nsd_sex") & "") & " / " & Trim(iDs.Rows(i).Item("nsd_nai") & "")
                    End If

                    ' Only the first letter of the entry code is shown, in upper case; for
                    ' example, "K-1-a" and "K-2" both show as "K", and "J-1" as "J".
                    spr_List.Sheets(0).Cells(i, 4).Value = UCase(Mid(Trim(iDs.Rows(i).Item("nsd_code") & ""), 1, 1))
                    spr_List.Sheets(0).Cells(i, 5).Value = Trim(iDs.Rows(i).Item("nsd_neyong") & "")
                    spr_List.Sheets(0).Cells(i, 6).Value = Trim(iDs.Rows(i).Item("tcnt") & "")
                    spr_List.Sheets(0).Cells(i, 7).Value = Trim(iDs.Rows(i).Item("dcnt") & "")
                    spr_List.Sheets(0).Cells(i, 8).Value = Trim(iDs.Rows(i).Item("nsd_bigo") & "")
                Else
                    ' Sheet 1 puts code and description first and repeats the patient columns on
                    ' every row.
                    spr_List.Sheets(1).Cells(i, 0).Value = UCase(Mid(Trim(iDs.Rows(i).Item("nsd_code") & ""), 1, 1))
                    spr_List.Sheets(1).Cells(i, 1).Value = Trim(iDs.Rows(i).Item("nsd_neyong") & "")
                    spr_List.Sheets(1).Cells(i, 2).Value = Bstrim(iDs.Rows(i).Item("nsd_bscode"), "1")
                    spr_List.Sheets(1).Cells(i, 3).Value = Trim(iDs.Rows(i).Item("nsd_chart") & "")
                    spr_List.Sheets(1).Cells(i, 4).Value = Trim(iDs.Rows(i).Item("nsd_suname") & "")
                    spr_List.Sheets(1).Cells(i, 5).Value = Trim(iDs.Rows(i).Item("nsd_sex") & "") & " / " & Trim(iDs.Rows(i).Item("nsd_nai") & "")
                    spr_List.Sheets(1).Cells(i, 6).Value = Trim(iDs.Rows(i).Item("tcnt") & "")
                    spr_List.Sheets(1).Cells(i, 7).Value = Trim(iDs.Rows(i).Item("dcnt") & "")
                    ' The last column of sheet 1 is cleared, and nsd_bigo is not shown there.
                    spr_List.Sheets(1).Cells(i, 8).Value = ""
                End If

                uChart = mChart

            Next

        End If

        iDs = Nothing

    End Sub


    ''' <summary>
    ''' A user whose Bu is "11" gets the ward set to their Jinchal value. The combo is locked when
    ''' that value matched an item and is not "00"; other users start on the first item.
    ''' </summary>
    Private Sub frmTongNs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(com_bydong.Text) <> "" And Trim(mUsrR.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If
        Else
            If com_bydong.Items.Count > 0 Then
                com_bydong.SelectedIndex = 0
            End If
        End If

        ' Called directly because the change handler refills the sub-combo only once FormLoad is
        ' True.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

    End Sub

    ''' <summary>
    ''' The chart-search component is loaded by name through DllReflection and called late-bound
    ''' with the current chart text.
    ''' </summary>
    Private Sub txt_chart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_chart.ButtonCustomClick
        Dim orRec As Object = New Object()
        Dim mchart As String

        mchart = txt_chart.Text

        '수진자명 검색
        orRec = DllReflection("pelnodexSeek.dll", "clsSeek")

        orRec.InjukSearch(WSREC, myCon, "차트번호", mchart, "")

        ' mchart is read after the call as a fixed layout: characters 1-8 are the chart and 11-18
        ' the name; an empty value leaves both boxes as they were.
        If Trim(mchart) <> "" Then
            txt_chart.Text = Mid(mchart, 1, 8)
            txt_suName.Text = Mid(mchart, 11, 8)
        End If

    End Sub

    ''' <summary>
    ''' Checking the box clears and locks the chart input, so the chart filter in mSearch and
    ''' ListLoad is skipped. Unchecking only unlocks the input.
    ''' </summary>
    Private Sub chk_ChartAll_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ChartAll.CheckedChanged
        If chk_ChartAll.Checked = True Then
            txt_chart.Text = ""
            txt_suName.Text = ""
            txt_chart.Enabled = False
        Else
            txt_chart.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter on an empty box clears the name; otherwise the name is looked up in wj, and with no
    ''' match the previous name stays.
    ''' </summary>
    Private Sub txt_chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_chart.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txt_chart.Text = "" Then
                txt_suName.Text = ""
                Exit Sub
            End If

            Dim iDs As DataTable
            Dim SqlStr As String

            SqlStr = ""
            SqlStr = SqlStr + vbLf + "SELECT wj_suname"
            SqlStr = SqlStr + vbLf + "FROM wj "
            SqlStr = SqlStr + vbLf + "WHERE wj_chart = '" + MySqlHelper.EscapeString(txt_chart.Text) + "' "

            iDs = My_SELECT(myCon, SqlStr, WSREC.DBDir)

            If iDs.Rows.Count > 0 Then
                txt_suName.Text = Trim(iDs.Rows(0).Item("wj_suname") & "")
            End If

            iDs = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The search rewrites nsdrg first and then reloads the grid.
    ''' </summary>
    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        mSearch()
    End Sub

    ''' <summary>
    ''' Anything but "1" in aPrint, after trimming, blocks printing.
    ''' </summary>
    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        If Trim(mUsrR.aPrint) <> "1" Then
            MsgBox(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                   "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "예 시 회 사 (주)")
            Exit Sub
        End If

        Call TongNSPrint()

    End Sub

    ''' <summary>
    ''' Prints the active sheet with a title matching its grouping and the picker range in the
    ''' header; an empty sheet stops with a message before the print dialog opens.
    ''' </summary>
    Private Sub TongNSPrint()
        Dim mTitle As String
        Dim mSdate As String = dt_sYmd.Value.ToString("yyyy-MM-dd")
        Dim mEdate As String = dt_eYmd.Value.ToString("yyyy-MM-dd")

        If spr_List.ActiveSheetIndex = 0 Then
            mTitle = "환자별 간호기록통계"
        Else
            mTitle = "구분별 간호기록통계"
        End If

        If spr_List.ActiveSheet.RowCount = 0 Then
            Msg("출력할 데이터가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With spr_List.ActiveSheet.PrintInfo
            ' The header uses Spread print codes: /l, /c and /r set left, centre and right
            ' alignment, /fn and /fz set font name and size, /n starts a new line, and /p inserts
            ' the page number.
            .Header = "/c/fn" & Chr(34) & "돋움" & Chr(34) & "/fz" & Chr(34) & "18" & Chr(34) & "/fb0/fu0/fs1/f1" & mTitle & "/l/fz" & Chr(34) & "15" & Chr(34) & " /n" &
            "/l/fn" & Chr(34) & "돋움" & Chr(34) & "/fz" & Chr(34) & "10" & Chr(34) & "/fb0/fu0/fs1/f1출력일자: " & Format(DateTime.Now, "yyyy-MM-dd") &
            "/fn" &
            "/c/fn" & Chr(34) & "돋움" & Chr(34) & "/fz" & Chr(34) & "10" & Chr(34) & "/fb0/fu0/fs1/f1" & $"기간: {mSdate} ~ {mEdate}" &
             "/r/fn" & Chr(34) & "돋움" & Chr(34) & "/fz" & Chr(34) & "10" & Chr(34) & "/fb0/fu0/fs1/f1#Page :" & "/p/n" & "/l/fz" & Chr(34) & "10" & Chr(34) & " /n"

            .Orientation = PrintOrientation.Portrait
            .PrintType = PrintType.All
            .Centering = Centering.Horizontal
            .ShowBorder = True
            .ShowColor = False
            .Margin.Bottom = 20
            .Margin.Top = 20

            Dim rulesInfo As New FarPoint.Win.Spread.SmartPrintRulesCollection()

            ' The smart-print scale rule may shrink the sheet from full size down to 30% in 1%
            ' steps. With one page wide and up to 1000 pages tall, it scales to fit the width and
            ' lets the rows run onto more pages.
            rulesInfo.Add(New ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))

            .SmartPrintRules = rulesInfo
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True

            ' With no preview, confirming the dialog sends the sheet straight to the printer.
            .Preview = False
        End With


        Dim dlg As New PrintDialog

        dlg.UseEXDialog = True
        ' On the first print PrintSetting is still Nothing; afterwards the dialog opens on the
        ' previously chosen printer.
        dlg.PrinterSettings = PrintSetting

        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then         ' If user clicked print
            ' Kept only when the user confirms, so cancelling leaves the earlier choice in place.
            PrintSetting = dlg.PrinterSettings
            spr_List.ActiveSheet.PrintInfo.Printer = dlg.PrinterSettings.PrinterName
            ' The active sheet index is passed so only the sheet on screen is printed.
            spr_List.SafePrint(spr_List, spr_List.ActiveSheetIndex)    ' Call the document's print method
            Msg("출력이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        Else
            Msg("출력이 취소되었습니다.", MessageBoxButtons.OK, 1, "")
        End If
        dlg.Dispose()

    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the sub-combo in step with the ward combo, but only after Environment_Setting has set
    ''' FormLoad.
    ''' </summary>
    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If FormLoad Then
            MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        End If
    End Sub
End Class
