' Builds a daily work list of order rows for one date and shows it in a two-sheet FarPoint Spread:
' sheet 0 in the normal mode and sheet 1 when Hanbang is set. Load or the search button calls
' mSearch. mSearch checks the select permission, reads the combo boxes, asks subSqlMake for an
' OR-joined filter from the checked type boxes, then calls workListLoad or workListLoadH. Each
' loader queries per-month MySQL tables named from DBNANE, Saup and the year-month of the date,
' writes one header row per chart, and stacks each category's items down separate columns from
' that header row. Load reads com_bydong, com_saup and com_jinchal but does not fill them;
' Environment_Setting fills them from CalYmd and Hanbang. The loadingEnd flag holds back the
' change handlers until the first search, and mSearching blocks a second search while one is
' running.
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Public Class frmWorkList

    ''' <summary>
    ''' Caller-supplied user record. Bu and Jinchal decide the ward preselection in Load, aSelect
    ''' gates searching, aPrint gates export and printing, and Name is used in the refusal messages.
    ''' </summary>
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord = New cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Scratch record for one result row. Each loader reuses a single instance and calls Initialize
    ''' before copying in the next row's trimmed column values.
    ''' </summary>
    Private Structure workListRecord
        Public Chart As String
        Public Suname As String
        Public bsCode As String
        Public hCode As String
        Public mCode As String
        Public bCode As String
        Public orderDay As String

        Public Gu As String
        Public Wecode As String
        Public ysMyung As String
        Public Ilto As Double
        Public Haesu As Integer
        Public Yongbup As String
        Public Username As String
        Public Chim As String
        Public hyCode1 As String
        Public hyCode2 As String
        Public hyCode3 As String
        Public mcAuto As Integer
        Public Birth As String

        ''' <summary>
        ''' Read only by workListLoad, to decide whether a MED name gets the "[Pulv]" prefix.
        ''' </summary>
        Public Pulv As String
        Public NotPulv As String

        ''' <summary>
        ''' Pulv and NotPulv are not reset here; workListLoad assigns both on every row and
        ''' workListLoadH never reads them.
        ''' </summary>
        Public Sub Initialize()
            Chart = ""
            Suname = ""
            bsCode = ""
            hCode = ""
            mCode = ""
            bCode = ""
            orderDay = ""

            Gu = ""
            Wecode = ""
            ysMyung = ""
            Ilto = 0
            Haesu = 0
            Yongbup = ""
            Username = ""
            Chim = ""
            hyCode1 = ""
            hyCode2 = ""
            hyCode3 = ""
            mcAuto = 0
            Birth = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Mode switch that chooses the check-box group, the sheet, the database prefix and the query.
    ''' The caller sets it before Load, and yhSetting changes it afterwards from the option buttons.
    ''' </summary>
    Public Hanbang As Boolean = False
    ''' <summary>
    ''' Database name prefix that the loaders put in front of the table names; mSearch re-derives it
    ''' from Hanbang before every load.
    ''' </summary>
    Private DBNANE As String = ""
    ''' <summary>
    ''' Stays false until Load has run its first search. Until then yhSetting and the ward-change
    ''' handler return at once, so the option button and combo values set inside Load do not re-fill
    ''' combos.
    ''' </summary>
    Private loadingEnd As Boolean = False
    ''' <summary>
    ''' Re-entry guard. The fill loops call Application.DoEvents, so without it a second search
    ''' click could clear the sheet while rows are still being written.
    ''' </summary>
    Private mSearching As Boolean = False

    ''' <summary>
    ''' Layout helper bound to this form; it is loaded in the constructor and saved or cleared by
    ''' the two layout buttons.
    ''' </summary>
    Private sizeCtr As New SizeController(Me)

    ''' <summary>
    ''' Optional search date as eight yyyyMMdd digits. Environment_Setting formats it with
    ''' "0000-00-00", turning yyyyMMdd into yyyy-MM-dd; when it is empty, today is used.
    ''' </summary>
    Public CalYmd As String = ""
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Default position and size are set before sizeCtr.Load, so anything that call applies
        ' comes after these defaults.
        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1280, 900)

        sizeCtr.Load()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Presets the ward and station combos, matches the check-box group, sheet and database prefix
    ''' to Hanbang, then runs the first search.
    ''' </summary>
    Private Sub frmWorkList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Users whose Bu is "11" get their own Jinchal value preselected as the ward. The ward
        ' combo is locked for them unless that value is "00".
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(mUsrR.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If
        Else
            ' Every other user starts on the first ward entry, if the list has any.
            If com_bydong.Items.Count > 0 Then
                com_bydong.SelectedIndex = 0
            End If
        End If

        ' Fills the station combo for the chosen ward. This is done explicitly here because
        ' com_bydong_SelectedValueChanged ignores changes until loadingEnd is true.
        modEMRWardRecord.MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

        ' The mode option group is only ever made visible here; without HanbangYn the user cannot
        ' switch modes.
        If WSREC.HanbangYn Then
            lblYH.Visible = True
            grpYh.Visible = True
        End If

        ' Checking optHanbang raises its change event, but yhSetting returns early while
        ' loadingEnd is false, so this branch sets up the groups, sheet and prefix itself.
        If Hanbang Then
            optHanbang.Checked = True
            gp_HChkgroup.Visible = True
            gp_GChkgroup.Visible = False

            spr_WorkList.ActiveSheetIndex = 1
            DBNANE = WSREC.MisDir
        Else
            optYangbang.Checked = True
            gp_GChkgroup.Visible = True
            gp_HChkgroup.Visible = False

            spr_WorkList.ActiveSheetIndex = 0
            DBNANE = WSREC.JinryoDir
        End If

        ' loadingEnd is set even when mSearch exits early for lack of permission or checked types,
        ' so later mode and ward changes still take effect.
        mSearch()
        loadingEnd = True

    End Sub


    Public Sub mNew()

    End Sub

    ''' <summary>
    ''' Returns an SQL fragment that ORs together one condition per checked type box, or an empty
    ''' string when none is checked; mSearch treats empty as nothing selected. Example: with
    ''' chk_Type2 and chk_Type4 checked the result is condition("05") &amp; " OR " &amp; "(
    ''' jy_wecode &lt;&gt; '' AND jy_hcode = '03' )".
    ''' </summary>
    Private Function subSqlMake() As String
        Dim rtnVar As String
        Dim tmpStr As String = ""
        Dim tmpList As New List(Of String)

        ' Hanbang mode reads chk_TypeH1 to chk_TypeH4. H1 and H2 filter on bcode alone, and
        ' workListLoadH then places only those rows that also pass its gu/mcauto test.
        If Hanbang Then
            If chk_TypeH1.Checked = True Then
                tmpList.Add(" jy_bcode = '02'")
            End If

            If chk_TypeH2.Checked = True Then
                tmpList.Add(" jy_bcode = '03' ")
            End If

            If chk_TypeH3.Checked = True Then
                If Trim(tmpStr) <> "" Then
                    tmpStr = tmpStr & " OR "
                End If

                tmpList.Add(" ( jy_wecode <> '' AND jy_hcode = '03' ) ")
            End If

            If chk_TypeH4.Checked = True Then
                tmpList.Add(" ( jy_wecode <> '' AND jy_hcode = '04' ) ")
            End If
        Else
            ' Rows with jy_gu 'M' match on bcode alone; all other rows also need jy_mcauto = 0.
            ' workListLoad uses the same test to decide where a row is placed. Example:
            ' condition("04") keeps a row with gu 'M' and mcauto 5, but drops one with gu 'X' and
            ' mcauto 5.
            Dim condition = Function(bCode As String) $" ((jy_gu = 'M' AND jy_bcode = '{bCode}') OR (jy_gu <> 'M' AND jy_bcode = '{bCode}' AND jy_mcauto = 0)) "
            If chk_Type1.Checked = True Then
                ' When this flag is set, every bcode '03' row is taken regardless of gu or mcauto.
                ' workListLoad checks the same flag so that these rows still land in the LAB
                ' column.
                If BaseListR.병동.WorkList전체검사코드 Then
                    tmpList.Add(" jy_bcode = '03' ")
                Else
                    tmpList.Add(condition("03"))
                End If
            End If

            If chk_Type2.Checked = True Then
                tmpList.Add(condition("05"))
            End If

            If chk_Type3.Checked = True Then
                tmpList.Add(condition("04"))
            End If

            If chk_Type4.Checked = True Then
                tmpList.Add(" ( jy_wecode <> '' AND jy_hcode = '03' ) ")
            End If

            If chk_Type5.Checked = True Then
                ' Types 5 and 6 split hcode '04' rows on mcode 30–32 versus every other mcode.
                ' This is the same split workListLoad uses for its IVS and INJ columns.
                tmpList.Add(" ( jy_wecode <> '' AND jy_hcode = '04' AND ( jy_mcode = '30' OR jy_mcode = '31' OR jy_mcode = '32' )) ")
            End If

            If chk_Type6.Checked = True Then
                tmpList.Add(" ( jy_wecode <> '' AND jy_hcode = '04' AND NOT( jy_mcode = '30' OR jy_mcode = '31' OR jy_mcode = '32' )) ")
            End If
        End If

        ' The caller wraps this in parentheses, so the ORs do not bind with the surrounding AND
        ' conditions.
        rtnVar = Join(tmpList.ToArray, " OR ")

        Return rtnVar
    End Function

    ''' <summary>
    ''' Validates permission and inputs, turns the combo values into arguments, and dispatches to
    ''' the loader for the current mode.
    ''' </summary>
    Public Sub mSearch()
        Dim Saup As String = ""
        Dim Ymd As String = ""
        Dim Jinchal As String = ""
        Dim bydong As String = ""
        Dim stationSql As String = ""
        Dim subSql As String = ""

        If mSearching Then Exit Sub

        ' Only an aSelect of exactly "1" (after trimming) may search.
        If Trim(mUsrR.aSelect) = "1" Then
        Else
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Saup = com_saup.SelectedValue
        ' yyyyMMdd; the loaders use its first six characters to name the month tables and the full
        ' value for jy_ymd.
        Ymd = Format(dt_sYmd.Value, "yyyyMMdd")
        bydong = com_bydong.SelectedValue

        stationSql = ""

        ' Station "00" means no station chosen. A numeric ward of 1 or more then falls back to
        ' stationSeek(bydong) for its station list; a ward such as "00" leaves stationSql empty,
        ' so no station filter is applied. Any other station value is placed into the IN ( ... )
        ' list unchanged.
        If com_bydong2.SelectedValue = "00" Then        '스테이션 구분하시 않았다
            If Val(bydong) >= 1 Then        '병동이 지정되어 있으면 스테이션 구분 아래쪽(stationSql) 에 넣어 준다
                stationSql = stationSeek(bydong)
            End If
        Else    '전체가 아니면 항목으로 삽입
            stationSql = com_bydong2.SelectedValue
        End If

        ' Values below 1, including non-numeric ones, become "00". The loaders themselves filter
        ' on com_jinchal.SelectedValue.
        Jinchal = com_jinchal.SelectedValue
        If Val(Jinchal) < 1 Then Jinchal = "00"

        subSql = subSqlMake()

        If Trim(subSql) = "" Then
            Msg("항목을 선택하세요", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Re-derived on every search, because yhSetting changes Hanbang without touching DBNANE.
        DBNANE = WSREC.JinryoDir
        If Hanbang Then DBNANE = WSREC.MisDir

        ' The Finally clears the flag even if the query or the fill throws; otherwise every later
        ' search would return at once.
        mSearching = True
        Try
            If Hanbang Then
                Call workListLoadH(Saup, Ymd, Jinchal, stationSql, subSql)
            Else
                Call workListLoad(Saup, Ymd, Jinchal, stationSql, subSql)
            End If
        Finally
            mSearching = False
        End Try


    End Sub

    ''' <summary>
    ''' Fills sheet 0. It joins the jr and jy month tables, resolves each chart's bscode and name
    ''' through subqueries, and lays out LAB, XRAY, PT, MED, IVS and INJ items beside one header row
    ''' per chart.
    ''' </summary>
    Private Sub workListLoad(Saup As String, Ymd As String, Jinchal As String, stationSql As String, subSql As String)
        Dim SQL As String
        Dim sqlDt As DataTable
        Dim tmpString As String
        Dim tmpString2 As String
        Dim tmpRow As DataRow

        ' One counter per category column, each holding the last sheet row used in that column for
        ' the current chart. Example: if a chart's header lands on row 10 and it has two LAB and
        ' three MED items, LAB fills rows 10–11 and MED fills rows 10–12, and the next chart
        ' starts at row 13.
        Dim jrRow As Integer = -1
        Dim xrayRow As Integer = -1
        Dim ptRow As Integer = -1
        Dim medRow As Integer = -1
        Dim injRow As Integer = -1
        Dim ivsRow As Integer = -1

        Dim tmpWorkList As New workListRecord
        Dim tmpVal As String = ""
        Dim lblNewOrder As Boolean = False
        Dim lineColor As Boolean = True

        ' Shows sheet 0, hides sheet 1, and empties sheet 0 before filling it.
        With spr_WorkList
            .Sheets(0).Visible = True
            .Sheets(1).Visible = False

            If .Sheets(0).RowCount > 0 Then
                .Sheets(0).RemoveRows(0, .Sheets(0).RowCount)
            End If
            .Sheets(0).RowCount = 0
        End With

        ' The database name is DBNANE followed by Saup, and the table is jr or jy followed by
        ' yyyyMM. Example: Saup "01" with a date in month yyyyMM gives DBNANE & "01.jryyyyMM".
        tmpString = DBNANE & Saup & ".jr" & Mid(Ymd, 1, 6)
        tmpString2 = DBNANE & Saup & ".jy" & Mid(Ymd, 1, 6)

        SQL = ""
        SQL = SQL & ControlChars.Lf & "SELECT jr_pulv, jy_chart, jy_hcode, jy_mcode, jy_bcode, jy_ymd, jy_orderday, jy_myung, jy_gu, jy_wecode, jy_ilto, jy_haesu, jy_yongbup, jy_username, jy_mcauto, jy_notpulv "
        ' Latest bsh row for the chart whose bsh_ymd and bsh_ibymd are on or before the order
        ' date; it is NULL when there is none.
        SQL = SQL & " ,(SELECT bsh_bscode FROM bsh WHERE bsh_chart = jy_chart AND bsh_ymd <= jy_ymd AND bsh_ibymd <= jy_ymd ORDER BY bsh_ymd DESC LIMIT 1) bscode "
        SQL = SQL & " ,(SELECT wj_suname FROM wj WHERE wj_chart = jy_chart LIMIT 1) suname, (SELECT wj_birthday FROM wj where wj_chart = jy_chart LIMIT 1) birth "
        SQL = SQL & String.Format(" FROM {0}, {1}", tmpString, tmpString2)
        ' Pairs each jy row with its jr row through jr_auto = jy_jrauto.
        SQL = SQL & ControlChars.Lf & "WHERE jr_auto = jy_jrauto AND jy_saup = '" & MySqlHelper.EscapeString(Saup & "") & "'"
        SQL = SQL & ControlChars.Lf & "  AND jy_weibgu = '1'"
        SQL = SQL & ControlChars.Lf & "  AND jy_ymd = '" & Ymd & "' "
        If Trim(com_jinchal.SelectedValue) <> "00" Then
            SQL = SQL & ControlChars.Lf & " AND jy_jinchal = '" & MySqlHelper.EscapeString(com_jinchal.SelectedValue & "") & "' "
        End If
        If Trim(subSql) <> "" Then
            SQL = SQL & ControlChars.Lf & " AND ( " & subSql & " ) "
        End If
        SQL = SQL & ControlChars.Lf & "  AND jy_dc <> '1' "
        ' HAVING is used because bscode is a select-list alias, which a WHERE clause cannot
        ' reference in MySQL. Only the first three characters of bscode are compared against the
        ' station list.
        If Trim(stationSql) <> "" Then
            SQL = SQL & ControlChars.Lf & "  HAVING LEFT(bscode, 3) IN ( " & stationSql & " ) "
        End If
        ' Sorting by bscode and then chart keeps each chart's rows together, which the
        ' chart-change test in the loop depends on.
        SQL = SQL & ControlChars.Lf & "ORDER BY bscode ASC, jy_chart ASC, jy_dup ASC "

        sqlDt = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' With no rows the sheet is left empty, having already been cleared above.
        If sqlDt.Rows.Count < 1 Then
            sqlDt = Nothing
            Exit Sub
        End If

        With spr_WorkList.Sheets(0)
            ' The result row count is an upper bound on the rows used. Each chart header uses one
            ' row, and each later item adds at most one row to its chart's block. The excess is
            ' trimmed after the loop.
            .RowCount = sqlDt.Rows.Count

            For Each tmpRow In sqlDt.Rows
                ' Keeps the form responsive during long fills; mSearching stops the search button
                ' from starting another load meanwhile.
                Application.DoEvents()

                tmpWorkList.Initialize()

                tmpWorkList.Chart = Trim(tmpRow("jy_chart") & "")
                tmpWorkList.Suname = Trim(tmpRow("suname") & "")
                tmpWorkList.bsCode = Trim(tmpRow("bscode") & "")
                tmpWorkList.hCode = Trim(tmpRow("jy_hcode") & "")
                tmpWorkList.mCode = Trim(tmpRow("jy_mcode") & "")
                tmpWorkList.bCode = Trim(tmpRow("jy_bcode") & "")
                tmpWorkList.orderDay = Trim(tmpRow("jy_orderday") & "")

                tmpWorkList.Gu = Trim(tmpRow("jy_gu") & "")
                tmpWorkList.Wecode = Trim(tmpRow("jy_wecode") & "")
                tmpWorkList.ysMyung = Trim(tmpRow("jy_myung") & "")
                ' Ilto, Haesu, mcAuto, Pulv and NotPulv are converted straight from the row
                ' without the & "" guard, so a NULL in those columns throws and ends the load.
                tmpWorkList.Ilto = tmpRow("jy_ilto")
                tmpWorkList.Haesu = tmpRow("jy_haesu")
                tmpWorkList.Yongbup = Trim(tmpRow("jy_yongbup") & "")
                tmpWorkList.Username = Trim(tmpRow("jy_username") & "")

                tmpWorkList.hyCode1 = ""
                tmpWorkList.hyCode2 = ""
                tmpWorkList.hyCode3 = ""

                tmpWorkList.mcAuto = tmpRow("jy_mcauto")

                tmpWorkList.Birth = Trim(tmpRow("birth") & "")

                tmpWorkList.Pulv = tmpRow("jr_pulv")
                tmpWorkList.NotPulv = tmpRow("jy_notpulv")

                lblNewOrder = False

                ' Orders whose order day equals the search date are drawn in blue.
                If Trim(Ymd) = Trim(tmpWorkList.orderDay) Then lblNewOrder = True

                ' tmpVal holds the previous chart number. GetLastNonEmptyRow returns -1 on an
                ' empty sheet, so the first chart's header goes on row 0. Every counter starts one
                ' row above the header, so each category's first item shares the header row.
                If Trim(tmpVal) <> Trim(tmpWorkList.Chart) Then
                    jrRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    xrayRow = jrRow
                    ptRow = jrRow
                    medRow = jrRow
                    injRow = jrRow
                    ivsRow = jrRow

                    CellX(spr_WorkList.Sheets(0), jrRow + 1, "병동").Value = Bstrim(tmpWorkList.bsCode, 1)
                    CellX(spr_WorkList.Sheets(0), jrRow + 1, "차트번호").Value = tmpWorkList.Chart
                    CellX(spr_WorkList.Sheets(0), jrRow + 1, "수진자명").Value = tmpWorkList.Suname
                    CellX(spr_WorkList.Sheets(0), jrRow + 1, "나이").Value = AgeCalculate2(Ymd, tmpWorkList.Birth)
                    CellX(spr_WorkList.Sheets(0), jrRow + 1, "USER").Value = tmpWorkList.Username

                    ' lineColor starts true and flips at each new chart, so the first chart is
                    ' unshaded and shading alternates from the second chart on.
                    If lineColor Then lineColor = False Else lineColor = True

                    tmpVal = Trim(tmpWorkList.Chart)
                End If

                ' Mirrors the conditions from subSqlMake: gu 'M', or mcauto 0 with bcode 03/04/05,
                ' or the all-LAB flag with bcode 03. AndAlso binds tighter than Or and OrElse, so
                ' the flag clause stands as its own alternative.
                If tmpWorkList.Gu = "M" Or (tmpWorkList.mcAuto = 0 AndAlso (tmpWorkList.bCode = "03" Or tmpWorkList.bCode = "04" Or tmpWorkList.bCode = "05")) OrElse
                    (BaseListR.병동.WorkList전체검사코드 AndAlso tmpWorkList.bCode = "03") Then

                    ' Takes the counter ByRef so the caller's counter advances. It writes the
                    ' name, colours new orders blue, and gives gu 'M' rows the
                    ' ClickColor.BackColor_Mc background; other rows get Nothing.
                    Dim setWorkListVal = Sub(ByRef row As Integer, column As Integer)
                                             row += 1
                                             .Cells(row, column).Value = tmpWorkList.ysMyung

                                             If lblNewOrder Then
                                                 .Cells(row, column).ForeColor = Color.Blue
                                             End If

                                             .Cells(row, column).BackColor = If(tmpWorkList.Gu = "M", ClickColor.BackColor_Mc, Nothing)
                                         End Sub

                    ' bcode 03 uses jrRow as its LAB counter, 05 uses xrayRow and 04 uses ptRow.
                    ' Any other bcode that passes the test writes nothing.
                    Select Case Trim(tmpWorkList.bCode)
                        Case "03"   'LAB
                            setWorkListVal(jrRow, .Columns("LAB명칭").Index)
                        Case "05"
                            setWorkListVal(xrayRow, .Columns("XRAY명칭").Index)
                        Case "04"
                            setWorkListVal(ptRow, .Columns("PT명칭").Index)
                    End Select

                ElseIf Trim(tmpWorkList.hCode) = "03" And Trim(tmpWorkList.Wecode) <> "" Then 'MED
                    medRow += 1
                    ' Adds "[Pulv]" only when jr_pulv is "1" and jy_notpulv is not "1".
                    CellX(spr_WorkList.Sheets(0), medRow, "MED명칭").Value = IIf(tmpWorkList.Pulv = "1" And tmpWorkList.NotPulv <> "1", "[Pulv]", "") & tmpWorkList.ysMyung
                    ' Format "#,##0.00##" shows two to four decimals with grouping: 1234.5 gives
                    ' "1,234.50" and 0.125 gives "0.125".
                    CellX(spr_WorkList.Sheets(0), medRow, "MED일투").Value = Format(tmpWorkList.Ilto, "#,##0.00##")
                    CellX(spr_WorkList.Sheets(0), medRow, "MEDD").Value = tmpWorkList.Haesu
                    CellX(spr_WorkList.Sheets(0), medRow, "MED용법").Value = tmpWorkList.Yongbup

                    If lblNewOrder = True Then
                        ' Colours the cell range from MED명칭 to MED용법, so the columns between them
                        ' in the sheet layout turn blue too.
                        .Cells(medRow, .Columns("MED명칭").Index, medRow, .Columns("MED용법").Index).ForeColor = Color.Blue
                    End If

                ElseIf Trim(tmpWorkList.hCode) = "04" And Trim(tmpWorkList.Wecode) <> "" Then 'INJ,IVS
                    ' mcode 30, 31 and 32 go to the IVS columns and every other mcode to INJ, the
                    ' same split as chk_Type5 and chk_Type6.
                    Select Case Trim(tmpWorkList.mCode)
                        Case "30", "31", "32"   'IVS
                            ivsRow = ivsRow + 1
                            CellX(spr_WorkList.Sheets(0), ivsRow, "IVS명칭").Value = tmpWorkList.ysMyung
                            CellX(spr_WorkList.Sheets(0), ivsRow, "IVS일투").Value = Format(tmpWorkList.Ilto, "#,##0.00##")
                            CellX(spr_WorkList.Sheets(0), ivsRow, "IVSD").Value = tmpWorkList.Haesu
                            CellX(spr_WorkList.Sheets(0), ivsRow, "IVS용법").Value = tmpWorkList.Yongbup

                            If lblNewOrder = True Then
                                .Cells(ivsRow, .Columns("IVS명칭").Index, ivsRow, .Columns("IVS용법").Index).ForeColor = Color.Blue
                            End If
                        Case Else   'INJ
                            injRow = injRow + 1
                            CellX(spr_WorkList.Sheets(0), injRow, "INJ명칭").Value = tmpWorkList.ysMyung
                            CellX(spr_WorkList.Sheets(0), injRow, "INJ일투").Value = Format(tmpWorkList.Ilto, "#,##0.00##")
                            CellX(spr_WorkList.Sheets(0), injRow, "INJD").Value = tmpWorkList.Haesu
                            CellX(spr_WorkList.Sheets(0), injRow, "INJ용법").Value = tmpWorkList.Yongbup

                            If lblNewOrder = True Then
                                .Cells(injRow, .Columns("INJ명칭").Index, injRow, .Columns("INJ용법").Index).ForeColor = Color.Blue
                            End If
                    End Select
                End If

                ' A write can extend the chart's block by at most one row below the current last
                ' row. Shading the last non-empty row after every result row therefore reaches
                ' every row of a shaded chart's block.
                If lineColor Then .Cells(.GetLastNonEmptyRow(NonEmptyItemFlag.Data), 0, .GetLastNonEmptyRow(NonEmptyItemFlag.Data), .ColumnCount - 1).BackColor = ColorTranslator.FromOle(&HF4F7D9)
            Next
        End With

        ' Drops the empty rows left over from the upper-bound RowCount set before the loop.
        spr_WorkList.Sheets(0).RowCount = spr_WorkList.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        sqlDt = Nothing
    End Sub

    ''' <summary>
    ''' Fills sheet 1 from the single jy month table. It takes name and bscode from it, limits rows
    ''' by the ich date range, and places items into exam, physical, medication and procedure
    ''' columns.
    ''' </summary>
    Private Sub workListLoadH(Saup As String, Ymd As String, Jinchal As String, stationSql As String, subSql As String)
        Dim SQL As String
        Dim sqlDt As DataTable
        Dim tmpString As String
        Dim tmpRow As DataRow

        Dim jrRow As Integer = -1
        Dim xrayRow As Integer = -1
        Dim medRow As Integer = -1
        Dim chimRow As Integer = -1
        Dim tmpWorkList As New workListRecord
        Dim tmpVal As String = ""
        Dim lblNewOrder As Boolean = False
        Dim lineColor As Boolean = True

        With spr_WorkList
            .Sheets(1).Visible = True
            .Sheets(0).Visible = False

            If .Sheets(1).RowCount > 0 Then
                .Sheets(1).RemoveRows(0, .Sheets(1).RowCount)
            End If
            .Sheets(1).RowCount = 0
        End With

        tmpString = DBNANE & Saup & ".jy" & Mid(Ymd, 1, 6)

        SQL = ""
        SQL = SQL & ControlChars.Lf & "SELECT jy_chart, it_suname,  jy_hcode, jy_mcode, jy_bcode, jy_ymd, jy_orderday, jy_myung, jy_gu, jy_wecode, jy_ilto, jy_haesu, jy_yongbup, jy_username, jy_mcauto, "
        SQL = SQL & ControlChars.Lf & "       jy_chim, jy_hyul1, jy_hyul2, jy_hyul3, it_bscode, (SELECT wj_birthday FROM wj where wj_chart = jy_chart LIMIT 1) birth "
        SQL = SQL & ControlChars.Lf & "FROM " & tmpString
        ' Although these are outer joins, the WHERE conditions on it_bscode, ch_kwamok and
        ' ch_startymd fail on NULL, so jy rows without matching it and ich rows are dropped.
        SQL = SQL & ControlChars.Lf & "     LEFT OUTER JOIN it on jy_chart = it_chart"
        SQL = SQL & ControlChars.Lf & "     LEFT OUTER JOIN ich on it_auto = ch_itauto AND ch_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
        SQL = SQL & ControlChars.Lf & "WHERE jy_saup = '" & MySqlHelper.EscapeString(Saup & "") & "'"
        SQL = SQL & ControlChars.Lf & "  AND jy_weibgu = '1'"
        SQL = SQL & ControlChars.Lf & "  AND jy_ymd = '" & Ymd & "' "
        SQL = SQL & ControlChars.Lf & "  AND it_bscode <> ''"
        SQL = SQL & ControlChars.Lf & "  AND ch_kwamok >= '80' "
        ' For it_gubun other than '2', a ch_endymd that is empty or on or after the date counts as
        ' active. For '2', ch_endymd must be on or after the date. Eight-digit date strings
        ' compare correctly as text.
        SQL = SQL & ControlChars.Lf & "  AND (( it_gubun <> '2' AND it_ibymd <= '" & Ymd & "' AND ( ch_startymd <= '" & Ymd & "' AND ( ch_endymd = '' OR  ch_endymd >= '" & Ymd & "' )))"
        SQL = SQL & ControlChars.Lf & "      OR ( it_gubun = '2' AND it_ibymd <= '" & Ymd & "' AND ch_startymd <= '" & Ymd & "' AND  ch_endymd >= '" & Ymd & "' ))"
        If Trim(com_jinchal.SelectedValue) <> "00" Then
            SQL = SQL & ControlChars.Lf & " AND jy_jinchal = '" & MySqlHelper.EscapeString(com_jinchal.SelectedValue & "") & "' "
        End If
        If Trim(subSql) <> "" Then
            SQL = SQL & ControlChars.Lf & " AND ( " & subSql & " ) "
        End If
        ' Here the station filter is an ordinary WHERE condition, because it_bscode is a real
        ' column.
        If Trim(stationSql) <> "" Then
            SQL = SQL & ControlChars.Lf & "  AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
        End If
        SQL = SQL & ControlChars.Lf & "  AND jy_dc <> '1' "
        SQL = SQL & ControlChars.Lf & "ORDER BY it_bscode ASC, jy_chart ASC, jy_yscode ASC "

        sqlDt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If sqlDt.Rows.Count < 1 Then
            sqlDt = Nothing
            Exit Sub
        End If

        With spr_WorkList.Sheets(1)
            .RowCount = sqlDt.Rows.Count

            For Each tmpRow In sqlDt.Rows
                Application.DoEvents()

                tmpWorkList.Initialize()

                tmpWorkList.Chart = Trim(tmpRow("jy_chart") & "")
                tmpWorkList.Suname = Trim(tmpRow("it_suname") & "")
                tmpWorkList.bsCode = Trim(tmpRow("it_bscode") & "")
                tmpWorkList.hCode = Trim(tmpRow("jy_hcode") & "")
                tmpWorkList.mCode = Trim(tmpRow("jy_mcode") & "")
                tmpWorkList.bCode = Trim(tmpRow("jy_bcode") & "")
                tmpWorkList.orderDay = Trim(tmpRow("jy_orderday") & "")

                tmpWorkList.Gu = Trim(tmpRow("jy_gu") & "")
                tmpWorkList.Wecode = Trim(tmpRow("jy_wecode") & "")
                tmpWorkList.ysMyung = Trim(tmpRow("jy_myung") & "")
                tmpWorkList.Ilto = tmpRow("jy_ilto")
                tmpWorkList.Haesu = tmpRow("jy_haesu")
                tmpWorkList.Yongbup = Trim(tmpRow("jy_yongbup") & "")
                tmpWorkList.Username = Trim(tmpRow("jy_username") & "")
                tmpWorkList.Chim = Trim(tmpRow("jy_chim") & "")
                tmpWorkList.hyCode1 = Trim(tmpRow("jy_hyul1") & "")
                tmpWorkList.hyCode2 = Trim(tmpRow("jy_hyul2") & "")
                tmpWorkList.hyCode3 = Trim(tmpRow("jy_hyul3") & "")
                tmpWorkList.mcAuto = tmpRow("jy_mcauto")
                tmpWorkList.Birth = Trim(tmpRow("birth") & "")

                lblNewOrder = False

                If Trim(Ymd) = Trim(tmpWorkList.orderDay) Then lblNewOrder = True

                ' Same chart-change handling as workListLoad, with four counters.
                If Trim(tmpVal) <> Trim(tmpWorkList.Chart) Then
                    jrRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    xrayRow = jrRow
                    medRow = jrRow
                    chimRow = jrRow

                    CellX(spr_WorkList.Sheets(1), jrRow + 1, "병동").Value = Bstrim(tmpWorkList.bsCode, 1)
                    CellX(spr_WorkList.Sheets(1), jrRow + 1, "차트번호").Value = tmpWorkList.Chart
                    CellX(spr_WorkList.Sheets(1), jrRow + 1, "수진자명").Value = tmpWorkList.Suname
                    CellX(spr_WorkList.Sheets(1), jrRow + 1, "나이").Value = AgeCalculate2(Ymd, tmpWorkList.Birth)
                    CellX(spr_WorkList.Sheets(1), jrRow + 1, "USER").Value = tmpWorkList.Username

                    If lineColor Then lineColor = False Else lineColor = True

                    tmpVal = Trim(tmpWorkList.Chart)
                End If

                ' bcode 02 goes to 한방물리명칭 using xrayRow, and 03 goes to 한방검사명칭 using jrRow. Rows
                ' that the H1/H2 filters let through with gu other than 'M' and nonzero mcauto
                ' reach the hcode tests below instead.
                If tmpWorkList.Gu = "M" Or (tmpWorkList.mcAuto = 0 AndAlso (tmpWorkList.bCode = "02" Or tmpWorkList.bCode = "03")) Then
                    Select Case Trim(tmpWorkList.bCode)
                        Case "02"
                            xrayRow = xrayRow + 1
                            CellX(spr_WorkList.Sheets(1), xrayRow, "한방물리명칭").Value = tmpWorkList.ysMyung
                            If lblNewOrder Then CellX(spr_WorkList.Sheets(1), xrayRow, "한방물리명칭").ForeColor = Color.Blue

                        Case "03"
                            jrRow = jrRow + 1
                            CellX(spr_WorkList.Sheets(1), jrRow, "한방검사명칭").Value = tmpWorkList.ysMyung
                            If lblNewOrder Then CellX(spr_WorkList.Sheets(1), jrRow, "한방검사명칭").ForeColor = Color.Blue
                    End Select
                ElseIf Trim(tmpWorkList.hCode) = "03" And Trim(tmpWorkList.Wecode) <> "" Then 'MED
                    medRow = medRow + 1
                    CellX(spr_WorkList.Sheets(1), medRow, "한방투약명칭").Value = tmpWorkList.ysMyung
                    CellX(spr_WorkList.Sheets(1), medRow, "한방투약일투").Value = Format(tmpWorkList.Ilto, "#,##0.00##")
                    CellX(spr_WorkList.Sheets(1), medRow, "한방투약D").Value = tmpWorkList.Haesu
                    CellX(spr_WorkList.Sheets(1), medRow, "한방투약용법").Value = tmpWorkList.Yongbup


                    If lblNewOrder = True Then
                        .Cells(medRow, .Columns("한방투약명칭").Index, medRow, .Columns("한방투약용법").Index).ForeColor = Color.Blue
                    End If

                ElseIf Trim(tmpWorkList.hCode) = "04" And Trim(tmpWorkList.Wecode) <> "" Then 'INJ,IVS
                    ' Each procedure row triggers three hyulNameSeek queries, one per code, even
                    ' when a code is empty.
                    chimRow = chimRow + 1
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술명칭").Value = tmpWorkList.ysMyung
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술종류").Value = chimNameSeek(tmpWorkList.Chim)
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술일투").Value = Format(tmpWorkList.Ilto, "#,##0.00##")
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술D").Value = tmpWorkList.Haesu
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술용법").Value = tmpWorkList.Yongbup

                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술혈명1").Value = hyulNameSeek(tmpWorkList.hyCode1)
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술혈명2").Value = hyulNameSeek(tmpWorkList.hyCode2)
                    CellX(spr_WorkList.Sheets(1), chimRow, "한방시술혈명3").Value = hyulNameSeek(tmpWorkList.hyCode3)

                    ' A blank third name is stored as a single space, so the cell holds data even
                    ' when no name was found.
                    If Trim(CellX(spr_WorkList.Sheets(1), chimRow, "한방시술혈명3").Value) = "" Then
                        CellX(spr_WorkList.Sheets(1), chimRow, "한방시술혈명3").Value = " "
                    End If
                    If lblNewOrder = True Then
                        ' The blue range starts at the 한방시술종류 column, not at the name column.
                        .Cells(chimRow, .Columns("한방시술종류").Index, chimRow, .Columns("한방시술용법").Index).ForeColor = Color.Blue
                    End If

                End If


                If lineColor Then .Cells(.GetLastNonEmptyRow(NonEmptyItemFlag.Data), 0, .GetLastNonEmptyRow(NonEmptyItemFlag.Data), .ColumnCount - 1).BackColor = ColorTranslator.FromOle(&HF4F7D9)
            Next
        End With

        spr_WorkList.Sheets(1).RowCount = spr_WorkList.Sheets(1).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        sqlDt = Nothing
    End Sub

    ''' <summary>
    ''' Maps "1", "2" and "3" (after trimming) to fixed labels; any other value, including empty,
    ''' gives "".
    ''' </summary>
    Private Function chimNameSeek(Chim As String) As String
        Dim rtnVar As String

        Select Case Trim(Chim)
            Case "1"
                rtnVar = "자락,도침,산침술"
            Case "2"
                rtnVar = "사암,오행,체질침법"
            Case "3"
                rtnVar = "화침,온침"
            Case Else
                rtnVar = ""
        End Select

        Return rtnVar
    End Function

    ''' <summary>
    ''' Runs one query per call against hhy for hy_code. It returns the trimmed first match, or ""
    ''' when no row is found.
    ''' </summary>
    Public Function hyulNameSeek(hyCode As String) As String
        Dim SQL As String
        Dim sqlDt As DataTable

        SQL = " SELECT hy_myung FROM hhy "
        SQL = SQL & " WHERE hy_code = '" & MySqlHelper.EscapeString(hyCode & "") & "' "
        sqlDt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If sqlDt.Rows.Count = 0 Then
            hyulNameSeek = ""
        Else
            hyulNameSeek = Trim(sqlDt.Rows(0)("hy_myung") & "")
        End If

        sqlDt = Nothing
    End Function

    ''' <summary>
    ''' Sets the search date, then fills the ward, doctor and Saup combos for the current Hanbang
    ''' mode.
    ''' </summary>
    Public Sub Environment_Setting()
        If CalYmd <> "" Then
            ' Val turns the digits into a number and "0000-00-00" inserts the dashes, e.g.
            ' yyyyMMdd becomes yyyy-MM-dd, before the result is assigned to the picker.
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Value = Date.Now
        End If

        Call MCombox_Bsbase(com_bydong)

        ' The doctor list depends on the date, so the date has to be set before this call.
        Call MCombox_Doctor(com_jinchal, Format(dt_sYmd.Value, "yyyyMMdd"), False, Hanbang, True)

        Call MCombox_Saup(com_saup, lab_saup, Hanbang)

    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        mSearch()
    End Sub

    ''' <summary>
    ''' Export requires an aPrint of exactly "1". It suggests a mode-specific file name and writes
    ''' the spread to the chosen .xls file; cancelling the dialog does nothing.
    ''' </summary>
    Private Sub btn_mExcel_Click(sender As Object, e As EventArgs) Handles btn_mExcel.Click
        Dim fname As String
        Dim fileName As String = ""

        If Trim(mUsrR.aPrint) = "1" Then
        Else
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        fileName = "Work List"
        If Hanbang Then fileName = "Work List(한방)"

        SaveFileDialog1.Filter = "xls files (*.xls)|*.xls|All files (*.*)|*.*"
        SaveFileDialog1.FileName = fileName & ".xls"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fname = SaveFileDialog1.FileName

            spr_WorkList.SaveExcel(fname, CType(6, FarPoint.Excel.ExcelSaveFlags))
        End If

    End Sub

    ''' <summary>
    ''' Prints only the active sheet. The header shows the print date and search date, and the ward
    ''' combo text is passed as a second header line.
    ''' </summary>
    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        Dim fileName As String = ""

        If Trim(mUsrR.aPrint) = "1" Then
        Else
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        fileName = "Work List" & If(Hanbang, "(한방)", "")

        clsSpreadPrint.EasyPrint(spr_WorkList, spr_WorkList.ActiveSheetIndex, fileName, String.Format("출력일자: {0:yyyy-MM-dd}     진료일자: {1:yyyy-MM-dd}", Date.Now, dt_sYmd.Value), String.Format("병동: {0}", com_bydong.Text), "#Page: /p", FarPoint.Win.Spread.PrintOrientation.Auto, CType(1, FarPoint.Win.Spread.PrintHeader), CType(1, FarPoint.Win.Spread.PrintHeader), True, False)

    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checking this box hides column 4 of sheet 0 and unchecking shows it again. These handlers
    ''' depend on fixed column positions in the sheet design.
    ''' </summary>
    Private Sub chk_Type1_Click(sender As Object, e As EventArgs) Handles chk_Type1.Click
        If chk_Type1.Checked = True Then
            spr_WorkList.Sheets(0).Columns(4).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(4).Visible = True
        End If
    End Sub

    Private Sub chk_Type2_Click(sender As Object, e As EventArgs) Handles chk_Type2.Click
        If chk_Type2.Checked = True Then
            spr_WorkList.Sheets(0).Columns(5).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(5).Visible = True
        End If
    End Sub

    Private Sub chk_Type3_Click(sender As Object, e As EventArgs) Handles chk_Type3.Click
        If chk_Type3.Checked = True Then
            spr_WorkList.Sheets(0).Columns(6).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(6).Visible = True
        End If
    End Sub

    Private Sub chk_Type4_Click(sender As Object, e As EventArgs) Handles chk_Type4.Click
        If chk_Type4.Checked = True Then
            spr_WorkList.Sheets(0).Columns(7).Visible = False
            spr_WorkList.Sheets(0).Columns(8).Visible = False
            spr_WorkList.Sheets(0).Columns(9).Visible = False
            spr_WorkList.Sheets(0).Columns(10).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(7).Visible = True
            spr_WorkList.Sheets(0).Columns(8).Visible = True
            spr_WorkList.Sheets(0).Columns(9).Visible = True
            spr_WorkList.Sheets(0).Columns(10).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Covers columns 11–14; chk_Type6 below covers 15–18.
    ''' </summary>
    Private Sub chk_Type5_Click(sender As Object, e As EventArgs) Handles chk_Type5.Click
        If chk_Type5.Checked = True Then
            spr_WorkList.Sheets(0).Columns(11).Visible = False
            spr_WorkList.Sheets(0).Columns(12).Visible = False
            spr_WorkList.Sheets(0).Columns(13).Visible = False
            spr_WorkList.Sheets(0).Columns(14).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(11).Visible = True
            spr_WorkList.Sheets(0).Columns(12).Visible = True
            spr_WorkList.Sheets(0).Columns(13).Visible = True
            spr_WorkList.Sheets(0).Columns(14).Visible = True
        End If
    End Sub

    Private Sub chk_Type6_Click(sender As Object, e As EventArgs) Handles chk_Type6.Click
        If chk_Type6.Checked = True Then
            spr_WorkList.Sheets(0).Columns(15).Visible = False
            spr_WorkList.Sheets(0).Columns(16).Visible = False
            spr_WorkList.Sheets(0).Columns(17).Visible = False
            spr_WorkList.Sheets(0).Columns(18).Visible = False
        Else
            spr_WorkList.Sheets(0).Columns(15).Visible = True
            spr_WorkList.Sheets(0).Columns(16).Visible = True
            spr_WorkList.Sheets(0).Columns(17).Visible = True
            spr_WorkList.Sheets(0).Columns(18).Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Both option buttons route to yhSetting, which reads the current checked state itself.
    ''' </summary>
    Private Sub chkYangbang_CheckValueChanged(sender As Object, e As EventArgs) Handles optYangbang.CheckValueChanged
        Call yhSetting()
    End Sub

    Private Sub optHanbang_CheckValueChanged(sender As Object, e As EventArgs) Handles optHanbang.CheckValueChanged
        Call yhSetting()
    End Sub

    ''' <summary>
    ''' Switches mode without re-querying. It refreshes the doctor and Saup combos and swaps which
    ''' check-box group and sheet are visible; DBNANE and ActiveSheetIndex are not changed here, and
    ''' mSearch recomputes DBNANE on the next search.
    ''' </summary>
    Private Sub yhSetting()
        If loadingEnd = False Then Return

        If optHanbang.Checked = True Then
            Hanbang = True
        Else
            Hanbang = False
        End If

        Call MCombox_Doctor(com_jinchal, Format(dt_sYmd.Value, "yyyyMMdd"), False, Hanbang, True)

        Call MCombox_Saup(com_saup, lab_saup, Hanbang)

        If Hanbang = True Then
            gp_GChkgroup.Visible = False
            gp_HChkgroup.Visible = True

            With spr_WorkList
                .Sheets(1).Visible = True
                .Sheets(0).Visible = False
            End With
        Else
            gp_GChkgroup.Visible = True
            gp_HChkgroup.Visible = False

            With spr_WorkList
                .Sheets(0).Visible = True
                .Sheets(1).Visible = False
            End With
        End If
    End Sub

    ''' <summary>
    ''' Sheet 1 counterparts: H1 toggles column 4, H2 column 5, H3 columns 6–9 and H4 columns 10–17.
    ''' </summary>
    Private Sub chk_TypeH1_Click(sender As Object, e As EventArgs) Handles chk_TypeH1.Click
        If chk_TypeH1.Checked = True Then
            spr_WorkList.Sheets(1).Columns(4).Visible = False
        Else
            spr_WorkList.Sheets(1).Columns(4).Visible = True
        End If
    End Sub

    Private Sub chk_TypeH2_Click(sender As Object, e As EventArgs) Handles chk_TypeH2.Click
        If chk_TypeH2.Checked = True Then
            spr_WorkList.Sheets(1).Columns(5).Visible = False
        Else
            spr_WorkList.Sheets(1).Columns(5).Visible = True
        End If
    End Sub

    Private Sub chk_TypeH3_Click(sender As Object, e As EventArgs) Handles chk_TypeH3.Click
        If chk_TypeH3.Checked = True Then
            With spr_WorkList.Sheets(1)
                .Columns(6).Visible = False
                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).Visible = False
            End With
        Else
            With spr_WorkList.Sheets(1)
                .Columns(6).Visible = True
                .Columns(7).Visible = True
                .Columns(8).Visible = True
                .Columns(9).Visible = True
            End With
        End If
    End Sub

    Private Sub chk_TypeH4_Click(sender As Object, e As EventArgs) Handles chk_TypeH4.Click
        If chk_TypeH4.Checked = True Then
            With spr_WorkList.Sheets(1)
                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False
                .Columns(14).Visible = False
                .Columns(15).Visible = False
                .Columns(16).Visible = False
                .Columns(17).Visible = False
            End With
        Else
            With spr_WorkList.Sheets(1)
                .Columns(10).Visible = True
                .Columns(11).Visible = True
                .Columns(12).Visible = True
                .Columns(13).Visible = True
                .Columns(14).Visible = True
                .Columns(15).Visible = True
                .Columns(16).Visible = True
                .Columns(17).Visible = True
            End With
        End If
    End Sub

    ''' <summary>
    ''' After the first load, a new ward refills the station combo.
    ''' </summary>
    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If loadingEnd = False Then Exit Sub

        modEMRWardRecord.MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
    End Sub

    ''' <summary>
    ''' Persists the current form layout through sizeCtr.
    ''' </summary>
    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        sizeCtr.Save()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        sizeCtr.Clear()
    End Sub
End Class
