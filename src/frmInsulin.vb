' Builds an insulin and blood-glucose screen with three grids: a ward patient list, a recent
' glucose table and an order input grid. On load, the grid layouts are built and then Insulin_List
' fills the patient list. Double-clicking a patient runs Clear, then Acting and BST with that
' row's hidden CHART value and the date picker's date. Acting fills the input grid with the
' patient's active orders, and BST fills the glucose grid with up to ten recent days of readings.
' The FormLoad and Hanbang fields change how the combo handler and the list query behave, so
' callers should set them before the form loads.
Imports cspVarSetup.clsVarSetup
Imports cspModCommon.modCommon
Imports cspModCommon.modSPREAD
Imports cspModComRecord.modDBComRecord
Imports ConvenientLib.WithoutCrLg

Imports DevComponents.DotNetBar.SuperGrid
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.SuperGrid.Style
Imports MySql.Data.MySqlClient

Public Class frmInsulin
    Public Public_Main
    Public WRUsrR As userRecord

    ''' <summary>
    ''' When True, the list query keeps only ch_kwamok values of '80' and above; otherwise it keeps
    ''' values below '80'. Both are string comparisons.
    ''' </summary>
    Public Hanbang As Boolean = False
    ''' <summary>
    ''' Stays False until the end of the Load handler, so combo changes fired during setup do not
    ''' reload the sub-ward combo.
    ''' </summary>
    Dim FormLoad As Boolean = False

    ''' <summary>
    ''' Optional date as eight digits (yyyyMMdd). The Load handler copies it into the date picker;
    ''' when it is empty, the picker shows today.
    ''' </summary>
    Public CalYmd As String = ""

    ''' <summary>
    ''' Lays out the patient list grid with 15 columns and 30 numbered blank rows. Insulin_List adds
    ''' exactly 15 cells per row in this column order, so the column count and order must stay in
    ''' step with it.
    ''' </summary>
    Private Sub Iblist_GridHead()
        Dim mGrid As GridPanel = sgc_Insulin_list.PrimaryGrid
        mGrid.Rows.Clear()
        mGrid.Columns.Clear()

        ' The letter names A, B, C and so on are only placeholders. The code later finds columns
        ' by the names given to SetGrid, such as "No" and "CHART".
        For ix As Integer = 0 To 14 Step 1
            Dim mmm As Char = ChrW(Asc("A") + ix)
            Dim gCol As New GridColumn(mmm.ToString)
            gCol.Width = 60
            mGrid.Columns.Add(gCol)
        Next
        mGrid.ColumnHeader.RowHeight = 20
        mGrid.RowHeaderWidth = 30
        mGrid.DefaultRowHeight = 20
        mGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Row
        mGrid.MouseEditMode = MouseEditMode.DoubleClick
        mGrid.InitialSelection = RelativeSelection.PrimaryRow
        mGrid.ColumnHeaderClickBehavior = DevComponents.DotNetBar.SuperGrid.ColumnHeaderClickBehavior.SortAndReorder
        mGrid.ShowRowHeaders = False

        ' Columns 8 to 14 hold the keys for each row (business code, chart, type code, doctor
        ' code, ward code and the two auto ids). The double-click handler reads the chart number
        ' back from the "CHART" column.
        SetGrid(mGrid, 0, 30, "No", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 1, 50, "병실", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 2, 60, "수진자명", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 3, 30, "유형", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 4, 30, "성별", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 5, 50, "나이", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 6, 80, "입원일자", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 7, 60, "진료실", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 8, 30, "사", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 9, 80, "CHART", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 10, 30, "YUHYUNG", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 11, 20, "JINCHAL", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 12, 20, "BSCODE", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 13, 20, "ITAUTO", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 14, 20, "CHAUTO", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        mGrid.Columns("No").CellStyles.Default.Background = New Background(ConvertToRbg("ECF2FB"))
        '----- 행 생성

        For lRow As Integer = 0 To 29 Step 1
            Dim mRow As New GridRow
            For lCol As Integer = 0 To mGrid.Columns.Count - 1 Step 1
                If lCol = 0 Then
                    mRow.Cells.Add(New GridCell(lRow + 1))
                Else
                    mRow.Cells.Add(New GridCell(""))
                End If
            Next
            mGrid.Rows.Add(mRow)
        Next lRow
    End Sub
    ''' <summary>
    ''' Lays out the glucose grid with 12 columns: row number, date, normal value, eight time-of-day
    ''' slots and the average. BST adds cells in this same order, with slot n in column n+2.
    ''' </summary>
    Private Sub Insulin_GridHead()
        Dim mGrid As GridPanel = sgc_Insulin.PrimaryGrid
        mGrid.Rows.Clear()
        mGrid.Columns.Clear()
        For ix As Integer = 0 To 11 Step 1
            Dim mmm As Char = ChrW(Asc("A") + ix)
            Dim gCol As New GridColumn(mmm.ToString)
            gCol.Width = 60
            mGrid.Columns.Add(gCol)
        Next
        mGrid.ColumnHeader.RowHeight = 20
        mGrid.RowHeaderWidth = 30
        mGrid.DefaultRowHeight = 20
        mGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Row
        mGrid.MouseEditMode = MouseEditMode.DoubleClick
        mGrid.ShowRowHeaders = False

        SetGrid(mGrid, 0, 30, "No", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 1, 80, "날짜", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 2, 50, "정상치", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 3, 80, "새벽", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 4, 80, "아침식전", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 5, 80, "아침식후", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 6, 80, "점심식전", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 7, 80, "점심식후", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 8, 80, "저녁식전", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 9, 80, "저녁식후", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 10, 80, "취침전", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        SetGrid(mGrid, 11, 80, "평균혈당", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "D", False)
        mGrid.Columns("No").CellStyles.Default.Background = New Background(ConvertToRbg("ECF2FB"))
        ' The average column stretches to take the remaining width of the grid.
        mGrid.Columns("평균혈당").AutoSizeMode = ColumnAutoSizeMode.Fill
        '----- 행 생성

        For lRow As Integer = 0 To 29 Step 1
            Dim mRow As New GridRow
            For lCol As Integer = 0 To mGrid.Columns.Count - 1 Step 1
                If lCol = 0 Then
                    mRow.Cells.Add(New GridCell(lRow + 1))
                Else
                    mRow.Cells.Add(New GridCell(""))
                End If
            Next
            mGrid.Rows.Add(mRow)
        Next lRow
    End Sub
    ''' <summary>
    ''' Lays out the order input grid with 9 columns and 30 blank rows. The hidden boolean "YN"
    ''' column marks whether a row is already used, and Acting uses it to find the next free row.
    ''' </summary>
    Private Sub input_GridHead()
        Dim mGrid As GridPanel = sgc_Insulin_input.PrimaryGrid
        mGrid.Rows.Clear()
        mGrid.Columns.Clear()

        For ix As Integer = 0 To 8 Step 1
            Dim mmm As Char = ChrW(Asc("A") + ix)
            Dim gCol As New GridColumn(mmm.ToString)
            gCol.Width = 60
            mGrid.Columns.Add(gCol)
        Next
        mGrid.ColumnHeader.RowHeight = 20
        mGrid.RowHeaderWidth = 30
        mGrid.DefaultRowHeight = 20
        mGrid.SelectionGranularity = DevComponents.DotNetBar.SuperGrid.SelectionGranularity.Row
        ' MouseEditMode.None, so the mouse cannot open cells in this grid for editing; the other
        ' two grids open on double-click.
        mGrid.MouseEditMode = MouseEditMode.None
        mGrid.ShowRowHeaders = False

        SetGrid(mGrid, 0, 30, "No", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", True)
        SetGrid(mGrid, 1, 20, "YN", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "2", "B", False)
        SetGrid(mGrid, 2, 80, "코드", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 3, 100, "명칭", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 4, 50, "용법", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 5, 50, "시간", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 6, 60, "용량", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 7, 60, "부위", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        SetGrid(mGrid, 8, 80, "비고", DevComponents.DotNetBar.SuperGrid.Style.Alignment.MiddleCenter, "", "", False)
        mGrid.Columns("YN").Visible = False
        mGrid.Columns("No").CellStyles.Default.Background = New Background(ConvertToRbg("ECF2FB"))
        mGrid.Columns("명칭").AutoSizeMode = ColumnAutoSizeMode.Fill
        '----- 행 생성

        For lRow As Integer = 0 To 29 Step 1
            Dim mRow As New GridRow
            For lCol As Integer = 0 To mGrid.Columns.Count - 1 Step 1
                Select Case lCol
                    Case 0
                        mRow.Cells.Add(New GridCell(lRow + 1))
                    Case 1
                        ' Each new row starts with YN = False, meaning free. Acting depends on
                        ' this starting value to place orders.
                        mRow.Cells.Add(New GridCell(False))
                    Case Else
                        mRow.Cells.Add(New GridCell(""))
                End Select
            Next
            mGrid.Rows.Add(mRow)
        Next lRow
    End Sub
    ''' <summary>
    ''' Resets the input grid and the glucose grid to 30 blank numbered rows each and keeps their
    ''' columns. It must run before Acting, because Acting only writes into rows whose YN is still
    ''' False.
    ''' </summary>
    Private Sub Clear()
        Dim Igrid As New GridPanel
        Igrid = sgc_Insulin_input.PrimaryGrid
        Igrid.Rows.Clear()
        ' These rows are built the same way as in input_GridHead, including the False YN cell that
        ' marks the row as free.
        For lRow As Integer = 0 To 30 - 1
            Dim mRow As New GridRow
            For lCol As Integer = 0 To Igrid.Columns.Count - 1 Step 1
                Select Case lCol
                    Case 0
                        mRow.Cells.Add(New GridCell(lRow + 1))
                    Case 1
                        mRow.Cells.Add(New GridCell(False))
                    Case Else
                        mRow.Cells.Add(New GridCell(""))
                End Select
            Next
            Igrid.Rows.Add(mRow)
        Next

        Igrid = sgc_Insulin.PrimaryGrid
        Igrid.Rows.Clear()
        '----- 행 생성

        For lRow As Integer = 0 To 29 Step 1
            Dim mRow As New GridRow
            For lCol As Integer = 0 To Igrid.Columns.Count - 1 Step 1
                If lCol = 0 Then
                    mRow.Cells.Add(New GridCell(lRow + 1))
                Else
                    mRow.Cells.Add(New GridCell(""))
                End If
            Next
            Igrid.Rows.Add(mRow)
        Next lRow
    End Sub
    ''' <summary>
    ''' Fills the business, ward and sub-ward combos. The sub-ward combo is filled with an empty
    ''' parent key here; com_bydong_SelectedValueChanged later reloads it for the chosen ward.
    ''' </summary>
    Public Sub Environment_Setting()

        MCombox_Saup(com_saup, lab_saup, False)
        MCombox_Bsbase(com_bydong)
        MCombox_Bsbase_sub(com_bydong2, "")
    End Sub

    ''' <summary>
    ''' Passes Nothing on as an empty string, so the MySqlHelper escape call always gets a string.
    ''' Its result is meant to sit between single quotes in the SQL text.
    ''' </summary>
    Private Function EscapeSql(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Loads the inpatients for the list grid. It works out a ward filter and a business filter,
    ''' builds one SELECT with conditions that depend on the settings, and writes one grid row per
    ''' result row, or 31 blank rows when there are no results.
    ''' </summary>
    Public Sub Insulin_List(ByVal Ymd As String, ByVal tJinchal As String, Optional ByVal listAll As Boolean = False, Optional ByVal oStation As String = "", Optional ByVal oGroup As String = "00", Optional ByVal SPGroup As String = "")
        Dim InsulinGrid As GridPanel = sgc_Insulin_list.PrimaryGrid '-- 리스트

        Dim I_dt As New DataTable
        Dim SQL As String

        Dim tmpGroupStr As String = ""
        Dim tmpGroupMyung As String = ""
        Dim res As String = ""
        Dim tDay As String = "" '요일
        Dim tgaesan As String = ""
        Dim tmpJinchal As String = ""
        Dim clsFirstYmd As String = ""

        Dim tmpStation As String = "" '병동
        Dim tclsYmd As String = "" '시작일자
        Dim tgroup_myung As String = ""

        Dim Group_S_D As String = ""

        Dim tmpchart As String = ""
        Dim tgarowcount As Integer = 0

        ' The date parameter is replaced here by today's date, so every date condition below uses
        ' the current day.
        Ymd = Format(Date.Now, "yyyyMMdd")

        ' Users whose Bu is "11" get a ward filter: the ward picked in com_bydong2 when it is not
        ' "00", otherwise the ward stationSeek finds from the user's own Jinchal. Other users are
        ' filtered by ward only when oStation is given.
        If Trim(WRUsrR.Bu) = "11" Then
            Dim mStr As String = Mid(WRUsrR.Jinchal, 2, 1) '* 직원 간호(간호부/간호실/병동)
            If com_bydong2.SelectedValue <> "00" Then
                tmpStation = com_bydong2.SelectedValue '* 병동 선택사용시
            Else
                tmpStation = stationSeek(WRUsrR.Jinchal)
            End If
        Else
            If Trim(oStation) <> "" Then
                tmpStation = stationSeek(oStation)
            End If
        End If

        tDay = Weekday(Dtrim(Ymd))
        tgaesan = NalsuGaesan2(CInt(Mid(Ymd, 1, 4)), CInt(Mid(Ymd, 5, 2)))
        ' JinchalCheck's result is read by position. A leading "N" means failure, and the rest of
        ' the string is the message shown before returning without touching the grid. Otherwise
        ' characters 2 and 3 become the business code used to filter ch_saup.
        If Trim(tJinchal) <> "" Then
            tmpJinchal = JinchalCheck(tJinchal, Ymd)
            If Mid(tmpJinchal, 1, 1) = "N" Then
                '환자 담당의가 없다.
                Msg(Mid(tmpJinchal, 2), MessageBoxButtons.OK, 1, "")
                Exit Sub
            Else
                res = Mid(tmpJinchal, 2, 2)
            End If
        End If

        ' The old rows are removed only after the doctor check passes, so a failed check leaves
        ' the previous list on screen.
        InsulinGrid.Rows.Clear()

        SQL = ""
        ' DISTINCT is needed because the join to odr gives one row per order. Without it, a
        ' patient with several orders would be listed several times.
        SQL = SQL & vbLf & "SELECT DISTINCT it_chart, it_ibymd, it_suname, it_jinchal, it_gubun, it_teymd, it_bscode, it_etc6, it_etc7, it_etc8, it_auto"
        SQL = SQL & vbLf & "     , it_gongsang, it_enctype, it_birthday, it_sex , " & Decryptsql("it_jumin", "it_jumin") & ", IFNULL(it_etc21, '') AS it_etc21"
        SQL = SQL & vbLf & "     , ch_yuhyung, ch_saup, ch_jabo, ch_etc2, ch_etc4, ch_auto"
        ' Turns the type code into a short label for the list. Codes outside '04' to '09' give
        ' NULL.
        SQL = SQL & vbLf & "     , (case when ch_yuhyung = '04' then '보험'"
        SQL = SQL & vbLf & "             when ch_yuhyung = '05' then '의급'"
        SQL = SQL & vbLf & "             when ch_yuhyung = '06' then '일반'"
        SQL = SQL & vbLf & "             when ch_yuhyung = '07' then '자보'"
        SQL = SQL & vbLf & "             when ch_yuhyung = '08' then '산재'"
        SQL = SQL & vbLf & "             when ch_yuhyung = '09' then '100%'end) as yuhyung"
        SQL = SQL & vbLf & "     , IFNULL(doctor_myung, '') AS doctor_myung "
        SQL = SQL & vbLf & "FROM It"
        SQL = SQL & vbLf & "     LEFT OUTER JOIN ich ON it_auto = ch_itauto"
        SQL = SQL & vbLf & "     LEFT OUTER JOIN odr ON it_chart = or_chart "
        ' Joins only the doctor record valid on the date: one with no stop date that started on or
        ' before the date, or one whose stop date is on or after the date.
        SQL = SQL & vbLf & "     LEFT OUTER JOIN doctor ON it_jinchal = doctor_code AND ((doctor_jungji = '' AND doctor_ymd <= '" & Ymd & "') "
        SQL = SQL & vbLf & "                                                          OR (doctor_jungji <> '' AND doctor_ymd <= '" & Ymd & "' AND doctor_jungji >= '" & Ymd & "'))"
        SQL = SQL & vbLf & "WHERE it_chart <> ''"
        ' it_gubun '2' needs an end date on or after the date. Other kinds also pass with a blank
        ' ch_endymd, which is treated as still open. Both kinds need admission and start dates on
        ' or before the date.
        SQL = SQL & vbLf & "  AND ((it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ( ch_startymd <= '" & Ymd & "' AND ( ch_endymd = '' OR  ch_endymd >= '" & Ymd & "')))"
        SQL = SQL & vbLf & "    OR (it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND  ch_endymd >= '" & Ymd & "'))"

        If Hanbang = False Then
            SQL = SQL & vbLf & "  AND ch_kwamok < '80'"
        Else
            SQL = SQL & vbLf & "  AND ch_kwamok >= '80'"
        End If

        If Trim(res) <> "" Then
            SQL = SQL & vbLf & "  AND ch_saup = '" & EscapeSql(res) & "'"
        End If

        '유형
        If UCase(WSREC.Setup168) = "Y" Then
            SQL = SQL & vbLf & "  AND ( ch_jabo < '2' OR ch_jabo = '4' )"
        Else
            SQL = SQL & vbLf & "  AND ch_jabo < '2' "
        End If
        '부서
        If Trim(tmpStation) <> "" Then
            SQL = SQL & vbLf & "  AND SUBSTRING(it_bscode,1, 3) IN ( " & tmpStation & " ) "
        End If
        '조
        If Trim(oGroup) <> "00" Then
            SQL = SQL & vbLf & "  AND it_group = '" & EscapeSql(oGroup) & "' "
        End If
        ' These conditions on odr columns drop the rows the LEFT JOIN leaves without an order.
        ' Only patients with at least one 'R' order still running on the date are listed.
        SQL = SQL & vbLf & "  AND or_gubun = 'R' "
        SQL = SQL & vbLf & "  AND or_eymd >= '" & Ymd & "'"
        SQL = SQL & vbLf & "ORDER BY it_bscode ASC, it_chart ASC "

        I_dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If I_dt.Rows.Count > 0 Then
            For iRow As Integer = 0 To I_dt.Rows.Count - 1
                Dim gRow As New GridRow
                ' The age text is read by position: characters 1 to 3 are years and characters 4
                ' to 6 are months. Under 8 years both are shown (for example 5 and 3 give
                ' "5세3개월"); from 8 up only the years are shown.
                Dim tmpAge As String = AgeCalculate(Ymd, I_dt.Rows(iRow)("it_birthday"))
                Dim tmpBy As String = Val(Mid(tmpAge, 1, 3))
                Dim tmpMon As String = Val(Mid(tmpAge, 4, 3))
                ' Cells are added in the same order as the columns from Iblist_GridHead, so each
                ' value lands under the right header.
                gRow.Cells.Add(New GridCell(iRow + 1))
                gRow.Cells.Add(New GridCell(Bstrim(I_dt.Rows(iRow)("it_bscode"), 1)))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_suname")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("yuhyung")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_Sex")))

                If tmpBy < 8 Then
                    gRow.Cells.Add(New GridCell(tmpBy + "세" + tmpMon + "개월"))
                Else
                    gRow.Cells.Add(New GridCell(tmpBy + "세"))
                End If

                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_ibymd")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("doctor_myung")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("ch_saup")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_chart")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("ch_yuhyung")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_jinchal")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_bscode")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("it_auto")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(iRow)("ch_auto")))

                InsulinGrid.Rows.Add(gRow)
            Next
        Else
            For lRow As Integer = 0 To 30
                Dim gRow As New GridRow
                For lCol As Integer = 0 To InsulinGrid.Columns.Count - 1 Step 1
                    If lCol = 0 Then
                        gRow.Cells.Add(New GridCell(lRow + 1))
                    Else
                        gRow.Cells.Add(New GridCell(""))
                    End If
                Next
                InsulinGrid.Rows.Add(gRow)
            Next
        End If

        I_dt = Nothing
    End Sub
    ''' <summary>
    ''' Copies the patient's running 'R' orders (code, name, usage) into the input grid. Each order
    ''' goes into the first row whose YN is still False, and that row is then marked True. Once all
    ''' 30 rows are used, the remaining orders are not placed.
    ''' </summary>
    Public Sub Acting(ByVal Chart As String, ByVal Ymd As String)
        Dim Igrid As GridPanel = sgc_Insulin_input.PrimaryGrid '-- 처치

        Dim I_dt As New DataTable
        Dim sql As String

        '오더 가져오기
        sql = ""
        sql = sql & vbLf & "SELECT or_code, or_myung, or_ilto, or_yongbup"
        sql = sql & vbLf & "FROM odr"
        sql = sql & vbLf & "WHERE or_chart <> ''"
        sql = sql & vbLf & "  AND or_gubun = 'R'"
        sql = sql & vbLf & "  AND or_eymd >= '" & EscapeSql(Ymd) & "'"
        sql = sql & vbLf & "  AND or_chart = '" & EscapeSql(Chart) & "'"
        I_dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If I_dt.Rows.Count > 0 Then
            For nsRow As Integer = 0 To I_dt.Rows.Count - 1
                ' Searches from the top each time. This only gives one order per row because the
                ' row just filled is marked YN = True before Exit For.
                For inRow As Integer = 0 To Igrid.Rows.Count - 1
                    Dim aCRow As GridRow = Igrid.Rows(inRow)
                    If aCRow.Cells("YN").Value = False Then
                        aCRow.Cells("YN").Value = True
                        aCRow.Cells("코드").Value = I_dt.Rows(nsRow)("or_code")
                        aCRow.Cells("명칭").Value = I_dt.Rows(nsRow)("or_myung")
                        aCRow.Cells("용법").Value = I_dt.Rows(nsRow)("or_yongbup")

                        Exit For
                    End If
                Next
            Next
        End If

        I_dt = Nothing
    End Sub
    ''' <summary>
    ''' Fills the glucose grid with one row per day for the patient's readings whose vs_etc1 is '2'.
    ''' Readings are spread over eight time slots by vs_etc2 '1' to '8', and only the ten most
    ''' recent distinct dates are kept.
    ''' </summary>
    Public Sub BST(ByVal Chart As String, ByVal Ymd As String)
        Dim Igrid As GridPanel = sgc_Insulin.PrimaryGrid '-- 혈당

        Dim I_dt As New DataTable
        Dim SQL As String

        Igrid.Rows.Clear()
        '혈당 가져오기
        SQL = ""
        SQL = SQL & vbLf & "Select a.vs_chart, A.vs_ymd "
        ' SUM with CASE turns rows into columns. Each slot column adds up the glucose readings for
        ' that slot on that day, and a slot with no reading gives 0.
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='1' THEN a.vs_glucose ELSE 0 END)) AS BST1"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='2' THEN a.vs_glucose ELSE 0 END)) AS BST2"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='3' THEN a.vs_glucose ELSE 0 END)) AS BST3"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='4' THEN a.vs_glucose ELSE 0 END)) AS BST4"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='5' THEN a.vs_glucose ELSE 0 END)) AS BST5"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='6' THEN a.vs_glucose ELSE 0 END)) AS BST6"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='7' THEN a.vs_glucose ELSE 0 END)) AS BST7"
        SQL = SQL & vbLf & "    , SUM((CASE WHEN a.vs_etc2 ='8' THEN a.vs_glucose ELSE 0 END)) AS BST8"
        SQL = SQL & vbLf & "FROM vs a"
        ' The derived table b holds the ten latest dates. The "b.vs_ymd is not null" condition
        ' below removes every older day that did not match.
        SQL = SQL & vbLf & "     LEFT OUTER JOIN (SELECT DISTINCT vs_ymd"
        SQL = SQL & vbLf & "                      FROM vs"
        SQL = SQL & vbLf & "                      WHERE vs_chart = '" & EscapeSql(Chart) & "'"
        SQL = SQL & vbLf & "                        AND vs_etc1 = '2'"
        SQL = SQL & vbLf & "                      ORDER BY vs_ymd DESC"
        SQL = SQL & vbLf & "                      LIMIT 10) b ON a.vs_ymd = b.vs_ymd "
        SQL = SQL & vbLf & "WHERE a.vs_chart = '" & EscapeSql(Chart) & "'"
        SQL = SQL & vbLf & "  AND a.vs_etc1 = '2'"
        SQL = SQL & vbLf & "  AND b.vs_ymd is not null"
        SQL = SQL & vbLf & "group by a.vs_ymd, a.vs_chart"
        SQL = SQL & vbLf & "order by a.vs_ymd, a.vs_chart, a.vs_etc2"
        I_dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If I_dt.Rows.Count > 0 Then
            For nsRow As Integer = 0 To I_dt.Rows.Count - 1
                Dim gRow As New GridRow
                Dim dAvg As Double = 0

                Dim inCount As Integer = 0

                gRow.Cells.Add(New GridCell(nsRow + 1))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("vs_ymd")))
                gRow.Cells.Add(New GridCell(""))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST1")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST2")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST3")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST4")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST5")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST6")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST7")))
                gRow.Cells.Add(New GridCell(I_dt.Rows(nsRow)("BST8")))
                ' Counts only slots that are not zero, so missing readings do not pull the average
                ' down. For example, BST1 = 120 and BST4 = 180 give a count of 2, a total of 300
                ' and an average of 150, shown as "150.00". With no readings the average stays 0.
                For ifor As Integer = 1 To 8 Step 1
                    If I_dt.Rows(nsRow)("BST" & ifor) <> 0 Then
                        inCount += 1
                    End If
                Next
                If inCount > 0 Then dAvg = (I_dt.Rows(nsRow)("BST1") + I_dt.Rows(nsRow)("BST2") + I_dt.Rows(nsRow)("BST3") + I_dt.Rows(nsRow)("BST4") + I_dt.Rows(nsRow)("BST5") + I_dt.Rows(nsRow)("BST6") + I_dt.Rows(nsRow)("BST7") + I_dt.Rows(nsRow)("BST8")) / inCount
                gRow.Cells.Add(New GridCell(Format(dAvg, "Standard")))

                Igrid.Rows.Add(gRow)

                ' After the average is worked out, zero values in the slot and average columns are
                ' shown as blanks. This is done after adding the row so the average is still
                ' calculated from the numbers.
                For ifor As Integer = 3 To 11
                    If gRow.Cells(ifor).Value = 0 Then
                        gRow.Cells(ifor).Value = ""
                    End If
                Next
            Next
        Else
            For lRow As Integer = 0 To 29 Step 1
                Dim gRow As New GridRow
                For lCol As Integer = 0 To Igrid.Columns.Count - 1 Step 1
                    If lCol = 0 Then
                        gRow.Cells.Add(New GridCell(lRow + 1))
                    Else
                        gRow.Cells.Add(New GridCell(""))
                    End If
                Next
                Igrid.Rows.Add(gRow)
            Next lRow
        End If

        I_dt = Nothing
    End Sub

    ''' <summary>
    ''' Sets the window position and size, sets the date pickers, builds all three grid layouts and
    ''' then loads the patient list. FormLoad is set last so combo events during this setup are
    ''' ignored.
    ''' </summary>
    Private Sub frmBatchInsulin_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1280, 930)

        If CalYmd <> "" Then
            ' Val followed by the "0000-00-00" format puts hyphens into the eight-digit CalYmd
            ' (four, then two, then two digits) so the picker can read it.
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Text = DateTime.Now
        End If
        dt_sTime.Text = DateTime.Now

        ' The layouts must exist before Insulin_List, because Insulin_List adds rows that match
        ' these columns.
        Iblist_GridHead()
        Insulin_GridHead()
        input_GridHead()

        Insulin_List(Format(dt_sYmd.Value, "yyyyMMdd"), "")

        FormLoad = True
    End Sub

    ''' <summary>
    ''' Resets the input and glucose grids, then loads the chosen patient's orders and glucose
    ''' readings. Clear must run first because Acting fills only free rows and does not clear the
    ''' grid itself.
    ''' </summary>
    Private Sub sgc_Insulin_list_RowDoubleClick(sender As Object, e As GridRowDoubleClickEventArgs) Handles sgc_Insulin_list.RowDoubleClick
        Dim GridR As GridRow = e.GridRow

        Clear() '---- 입력 그리드 내용을 지워 준다.
        Acting(GridR.Cells("CHART").Value, Format(dt_sYmd.Value, "yyyyMMdd"))
        BST(GridR.Cells("CHART").Value, Format(dt_sYmd.Value, "yyyyMMdd"))
    End Sub

    ''' <summary>
    ''' Sorting moves rows around, so the No column is renumbered from 1 in the new order.
    ''' </summary>
    Private Sub sgc_Insulin_list_RowsSorted(sender As Object, e As GridEventArgs) Handles sgc_Insulin_list.RowsSorted
        For rno As Integer = 0 To e.GridPanel.Rows.Count - 1
            CType(e.GridPanel.Rows(rno), GridRow).Cells("No").Value = rno + 1
        Next
    End Sub

    ''' <summary>
    ''' Reloads the patient list with the default filters: no doctor code, no station and group
    ''' "00".
    ''' </summary>
    Private Sub btn_mSearch_Click_1(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        Insulin_List(Format(dt_sYmd.Value, "yyyyMMdd"), "")
    End Sub

    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click

    End Sub

    Private Sub btn_mCanel_Click(sender As Object, e As EventArgs) Handles btn_mCanel.Click

    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click

    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Reloads the sub-ward combo for the chosen ward only after loading has finished. Changes
    ''' during setup are ignored through FormLoad.
    ''' </summary>
    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If FormLoad = True Then
            MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        End If
    End Sub
End Class
