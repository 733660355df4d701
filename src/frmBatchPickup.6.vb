' Supports a batch pickup screen for ward orders, with filters for dates, business, ward, order
' type and chart, a spreadsheet list in spr_Pickup, and printing. Search calls ListLoad to fill
' the sheet, and save calls batchPickupSave and then empties the sheet. Queries are built as MySQL
' text against monthly tables whose names end in the year and month of the date, and are run
' through My_SELECT and My_EXECUTE on the shared myCon connection and WSREC settings. gdSave turns
' per-line ch_etc3 values into one gd_etc1 status per group. The order code combo is rebuilt from
' monthly jy tables each time it drops down.
Imports lannoLia.modEMRWardRecord
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup
Imports System.Data.SqlClient
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports System.DateTime
Imports GrapeCity.Spreadsheet.Win
Imports FarPoint.Win.Spread.PrintInfo
Imports FarPoint.Win.Spread.PrintMargin
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' For one chart, day and jrAuto, finds each distinct group (ch_gdauto, ch_gubun, ch_sebugubun)
    ''' in that month's ch table, skipping lines with ch_dc = '1'. It then reads the group's
    ''' distinct ch_etc3 values and writes a summary to gd_etc1 in the gd table for that ch_gubun: 2
    ''' when every value is "1" or "2", 1 when at least one is, and 0 otherwise. A group whose
    ''' second query returns no rows is not updated.
    ''' </summary>
    Private Sub gdSave(Chart As String, jrAuto As Double, Ymd As String)
        Dim sQry As String
        Dim dt As New DataTable
        ' Only the first six characters of Ymd (year and month) are used, so each month has its
        ' own ch table, and QuoteIdentifier wraps the name in backticks.
        Dim sTable As String = QuoteIdentifier("ch" + Microsoft.VisualBasic.Left(Ymd, 6))
        sQry = " SELECT DISTINCT ch_gdauto, ch_gubun, ch_sebugubun FROM " + sTable + " "
        ' jrAuto is a number, so it is concatenated without quotes or escaping.
        sQry = sQry + " WHERE ch_jrauto = " & jrAuto & " "
        sQry = sQry + " AND ch_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
        sQry = sQry + " AND ch_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
        sQry = sQry + " AND ch_dc <> '1' "
        sQry = sQry + " ORDER BY ch_gubun ASC, ch_sebugubun ASC, ch_gdauto ASC "

        dt = My_SELECT(myCon, sQry, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            Dim gdAuto As Double
            Dim gGubun As String
            Dim gSGubun As String
            Dim dt2 As New DataTable
            Dim sQry2 As String
            Dim chkValue As String
            Dim AllPick As Boolean
            Dim OnePick As Boolean
            Dim sChart As String
            Dim asql As String

            For Each dr In dt.Rows
                gdAuto = dr.Item("ch_gdauto")
                gGubun = Trim(dr.Item("ch_gubun") & "")
                gSGubun = Trim(dr.Item("ch_sebugubun") & "")
                ' The table to update depends on the group's category: "gd" followed by the
                ' trimmed ch_gubun value.
                sChart = QuoteIdentifier("gd" & gGubun)
                ' Both flags are reset for each group. AllPick stays true only if no value breaks
                ' it, and OnePick turns true on the first value of "1" or "2".
                AllPick = True
                OnePick = False
                sQry2 = ""
                sQry2 = sQry2 + "SELECT DISTINCT ch_etc3 FROM " + sTable + " "
                sQry2 = sQry2 + " WHERE ch_gdauto = " & gdAuto & " "
                sQry2 = sQry2 + " AND ch_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
                sQry2 = sQry2 + " AND ch_ymd = '" & MySqlHelper.EscapeString(Ymd) & "' "
                sQry2 = sQry2 + " AND ch_gubun = '" & MySqlHelper.EscapeString(gGubun) & "' "
                sQry2 = sQry2 + " AND ch_sebugubun = '" & MySqlHelper.EscapeString(gSGubun) & "' "
                sQry2 = sQry2 + " AND ch_dc <> '1' "
                sQry2 = sQry2 + " ORDER BY ch_etc3 ASC "

                dt2 = My_SELECT(myCon, sQry2, WSREC.DBDir)
                If dt2.Rows.Count > 0 Then
                    Dim dr2 As DataRow
                    For Each dr2 In dt2.Rows
                        Dim aPickup As String
                        aPickup = Trim(dr2.Item("ch_etc3") & "")
                        ' Any other value, blank included, clears AllPick. Example: values "", "1"
                        ' give AllPick False and OnePick True.
                        If aPickup = "1" Or aPickup = "2" Then
                            OnePick = True
                        Else
                            AllPick = False
                        End If
                    Next
                    ' AllPick is tested first because a fully picked group also has OnePick set.
                    ' Values "1","2" give 2, values "","1" give 1, and values "" alone give 0.
                    chkValue = 0
                    If AllPick = True Then
                        chkValue = 2
                    ElseIf OnePick = True Then
                        chkValue = 1
                    End If
                    asql = " UPDATE " & sChart & " SET "
                    asql = asql + " gd_etc1 = '" & MySqlHelper.EscapeString(chkValue) & "' "
                    asql = asql + " WHERE gd_auto = " & gdAuto & " "
                    ' The update is keyed only by gd_auto within the chosen gd table.
                    My_EXECUTE(myCon, asql, WSREC.DBDir)
                End If
                dt2 = Nothing
            Next
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Makes a MySQL backtick identifier by doubling any backtick inside the name. For example,
    ''' ab`c becomes `ab``c`.
    ''' </summary>
    Private Function QuoteIdentifier(name As String) As String
        Return "`" & name.Replace("`", "``") & "`"
    End Function

    ''' <summary>
    ''' Sets both dates to today and fills the ward, group, doctor and business combos. The doctor
    ''' list is built for the start date as it stands at this moment.
    ''' </summary>
    Public Sub Environment_Setting()

        dt_sYmd.Text = Now     '시작년월 
        dt_eYmd.Text = Now                                   '종료년월

        MCombox_Bsbase(com_bydong)                                '병동 
        MCombox_Group(com_group)                                          '분류
        MCombox_Doctor(com_jinchal, Format(dt_sYmd.Value, "yyyyMMdd"), False, Hanbang, True)                                  '진찰의 SELECT SETTING
        MCombox_Saup(com_saup, lab_saup, Hanbang)

    End Sub

    ''' <summary>
    ''' Returns the end date as yyyyMMdd. When WSREC.WeekChurbang starts with "Y" in either case,
    ''' the range covers u days counted from Ymd, so the end is Ymd plus u-1 days. Otherwise the end
    ''' is Ymd itself.
    ''' </summary>
    Private Function endDateSeek(Ymd As Date) As String
        endDateSeek = ""
        Dim u As Integer
        Dim EndDate As String
        If UCase(Microsoft.VisualBasic.Mid(WSREC.WeekChurbang, 1, 1)) = "Y" Then
            ' u comes from WSREC.Setup103, capped at 31, or is 7 when the setting is not numeric.
            ' With u = 7 the end is six days after Ymd.
            If IsNumeric(WSREC.Setup103) Then
                u = WSREC.Setup103
                If u > 31 Then u = 31
            Else
                u = 7
            End If
            EndDate = Format(Ymd.AddDays(u - 1), "yyyyMMdd")
        Else
            EndDate = Format(Ymd, "yyyyMMdd")
        End If
        endDateSeek = EndDate
    End Function

    ''' <summary>
    ''' Groups the values of one pickup line: chart and patient details, the ordered code with its
    ''' amounts and usage text, and the current and previous pickup values with the D/C status.
    ''' </summary>
    Private Structure PickupRecord
        Dim bsCode As String
        Dim Chart As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim ilto As Double
        Dim haesu As Integer
        Dim chongto As Integer
        Dim yongbup As String
        Dim chamgo As String
        Dim pickup As String
        Dim dcGubun As String
        Dim orderday As String
        Dim fymd As String
        Dim jupuser As String
        Dim jupymd As String
        Dim pulauto As Integer
        Dim oldpickup As String
        Dim InGu As String
    End Structure

    Private Sub txt_chart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_chart.ButtonCustomClick

        Dim returnValue As New Object
        Dim MyChart As String
        MyChart = txt_chart.Text
        ' The search class is loaded by reflection and called late-bound, and MyChart is read
        ' again after the call.
        Dim btnSe As Object = DllReflection("pelnodexSeek.dll", "clsSeek")
        Dim MName = "InjukSearch"
        Call btnSe.InjukSearch(WSREC, myCon, "차트번호", MyChart, "")
        ' The result is read at fixed positions. Characters 1 to 8 fill the chart box and
        ' characters 11 to 18 fill the name box. A blank result leaves both boxes as they were.
        If Trim(MyChart) <> "" Then
            txt_chart.Text = Microsoft.VisualBasic.Mid(MyChart, 1, 8)
            txt_suName.Text = Microsoft.VisualBasic.Mid(MyChart, 11, 8)
        End If
    End Sub

    Private Sub txt_chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_chart.KeyDown
        ' Only Enter triggers the lookup, so other keys type normally.
        If e.KeyCode <> System.Windows.Forms.Keys.Enter Then Return
        Dim qry As String
        Dim dt As DataTable
        Dim MyChart As String
        ' The chart is normalised with NumFormat and written back to the box before it is used. An
        ' empty result clears the name and stops here.
        MyChart = cspModCommon.modCommon.NumFormat(txt_chart.Text)
        txt_chart.Text = MyChart
        If MyChart = "" Then
            txt_suName.Text = ""
            Exit Sub
        End If

        qry = " SELECT wj_suname"
        qry = qry + " FROM wj "
        qry = qry + " WHERE wj_chart = '" & MySqlHelper.EscapeString(MyChart) & "' "

        dt = My_SELECT(myCon, qry, WSREC.DBDir)
        ' When no wj row matches, the name box keeps its previous text.
        If dt.Rows.Count > 0 Then
            txt_suName.Text = Trim(dt.Rows(0).Item("wj_suname") & "")
        End If
        dt = Nothing
    End Sub

    Private Sub chk_ChartAll_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ChartAll.CheckedChanged
        ' Choosing all charts clears and locks the chart box, so a stale chart cannot stay in
        ' effect.
        If chk_ChartAll.Checked = True Then
            txt_chart.Text = ""
            txt_suName.Text = ""
            txt_chart.Enabled = False
        Else
            txt_chart.Enabled = True
        End If
    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        ListLoad()
    End Sub

    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        batchPickupSave()
        ' The sheet is emptied after saving, so the user must search again to see the saved state.
        spr_Pickup.Sheets(0).RowCount = 0
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        Dim printInf As New FarPoint.Win.Spread.PrintInfo
        Dim PM As New FarPoint.Win.Spread.PrintMargin

        ' Printing is allowed only when the user's aPrint flag is "1".
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If
        Dim hData As String
        Dim hMemo As String
        Dim QueryDate As String
        Dim NowDate As String
        Dim PrintTitle As String
        Dim PrintSaup As String
        Dim PrintBydong As String
        Dim PrintVar1 As String

        '현재날짜 
        NowDate = Format(Now, "yyyy-MM-dd")
        '조회날짜 
        QueryDate = Format(dt_sYmd.Value, "yyyy년 MM월 dd일")
        '프린트타이틀 
        PrintTitle = "병동별 PICKUP"
        If chk_DClist.Checked = True Then
            PrintTitle = PrintTitle & "[DC리스트]"
        End If

        PrintSaup = com_saup.Text
        If Trim(com_bydong.Text) = "" Then
            PrintBydong = "전체"
        Else
            PrintBydong = com_bydong.Text
        End If

        PrintVar1 = ""
        If rb_handling0.Checked = True Then
            PrintVar1 = "전체"
        ElseIf rb_handling1.Checked = True Then
            PrintVar1 = "처리"
        ElseIf rb_handling2.Checked = True Then
            PrintVar1 = "미처리"

        End If

        '---------[출력 Font]------------
        hData = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
        ' Spread header codes: /fn, /fz and /fb set font name, size and bold, /fs1 and /fs2 store
        ' the fonts, and /f1 and /f2 use them. /l, /c and /r align the text and /n starts a new
        ' line.
        hMemo = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"
        '--------------------------------
        hData = hData & "/f1" & PrintTitle & "/n /n"
        ' "/p" & "//" & "/pc" prints as the page number, a slash and the page count, such as
        ' "Page: 3/10".
        hMemo = hMemo & "/f2" &
           "/l" & "출력일자 : " & NowDate & "/c" & "기간 : " & QueryDate & "    사업자 : " & PrintSaup & "    병동 : " & PrintBydong & "    처리여부 : " & PrintVar1 &
           "/r" & "Page: /p" & "//" & "/pc /n"

        printInf.PrintType = FarPoint.Win.Spread.PrintType.All
        printInf.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape

        printInf.ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Show


        Dim rulesCollection As New FarPoint.Win.Spread.SmartPrintRulesCollection()
        ' The scale rule tries sizes from 100% down to 30% in 1% steps, so the sheet fits one page
        ' wide while it may run up to 1000 pages tall.
        rulesCollection.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
        printInf.SmartPrintRules = rulesCollection
        printInf.SmartPrintRules = rulesCollection

        printInf.SmartPrintPagesWide = 1
        printInf.SmartPrintPagesTall = 1000
        printInf.UseSmartPrint = True
        printInf.ShowGrid = True
        printInf.ShowShadows = False

        '프린트 Header 
        printInf.Header = hData & hMemo
        printInf.Margin = PM
        PM.Left = 30
        PM.Right = 10
        PM.Top = 70
        PM.Bottom = 10
        ' The sheet is printed only when the dialog returns OK.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            spr_Pickup.Sheets(0).PrintInfo = printInf
            spr_Pickup.PrintSheet(0)
        End If
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    Private Sub chk_DClist_CheckedChanged(sender As Object, e As EventArgs) Handles chk_DClist.CheckedChanged

        With spr_Pickup.Sheets(0)
            ' The D/C and P columns are shown one at a time. A checked DC list shows D/C and hides
            ' P, and the list is then reloaded.
            .Columns(.Columns("D/C").Index).Visible = IIf(chk_DClist.CheckState = CheckState.Checked, True, False)
            .Columns(.Columns("P").Index).Visible = IIf(chk_DClist.CheckState = CheckState.Checked, False, True)
        End With

        ListLoad()
    End Sub

    ''' <summary>
    ''' Gives a single D/C cell a combo editor whose items each begin with their code digit and a
    ''' space. It is applied on click, just before the list is opened.
    ''' </summary>
    Private Sub DCGubunComboSet(Row As Integer)
        Dim cb0 As New GrapeCity.Win.Spread.InputMan.CellType.GcComboBoxCellType
        cb0.Items.Add("0 " & "미처리")
        cb0.Items.Add("1 " & "DC처방")
        cb0.Items.Add("2 " & "착오처바")

        With spr_Pickup.Sheets(0)
            .Cells(Row, .Columns("D/C").Index).CellType = cb0
        End With

    End Sub

    Private Sub chk_Type0_Click(sender As Object, e As EventArgs) Handles chk_Type0.Click
        Dim i As Integer
        If chk_Type0.Checked = True Then
            For i = 1 To 6
                ' The six type boxes are found by the names chk_Type1 to chk_Type6 and cast to
                ' CheckBoxX, so each must exist under exactly that name.
                CType(FindControlByName("chk_Type" & i, Me), CheckBoxX).Checked = False
                CType(FindControlByName("chk_Type" & i, Me), CheckBoxX).Enabled = True
            Next
        Else
            For i = 1 To 6
                CType(FindControlByName("chk_Type" & i, Me), CheckBoxX).Enabled = False
            Next

        End If
    End Sub

    Private Sub chk_OrderDay_CheckedChanged(sender As Object, e As EventArgs) Handles chk_OrderDay.CheckedChanged
        ' The choice is saved to the user settings and copied into OdrSetting. While it is
        ' checked, the end date is locked.
        Dim mySet As New My.MySettings
        If chk_OrderDay.Checked = True Then
            dt_eYmd.Enabled = False
            mySet.BatchPickupOrderDay = "1"
        Else
            dt_eYmd.Enabled = True
            mySet.BatchPickupOrderDay = "0"
        End If
        mySet.Save()
        OdrSetting = mySet.BatchPickupOrderDay
    End Sub

    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        ' The FormLoad check keeps the sub-ward combo from being filled while the ward combo is
        ' still being set up.
        If FormLoad = True Then
            MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)                 '세부병동 					
        End If
    End Sub

    Private Sub spr_Pickup_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Pickup.CellClick
        ' Right-clicking a selection of more than one cell, or more than one range, attaches the
        ' pickup menu. The early exit keeps that menu attached.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ''메뉴표시'
            With spr_Pickup.Sheets(0)
                If .SelectionCount > 0 Then
                    If .SelectionCount > 1 Or .GetSelection(0).RowCount > 1 Or .GetSelection(0).ColumnCount > 1 Then
                        MenuBar.SetContextMenuEx(spr_Pickup, btnPickup)
                    End If
                End If
            End With

            Exit Sub
        End If

        ' A click on the D/C header attaches the D/C menu and exits, so the reset at the end is
        ' skipped.
        If e.ColumnHeader And e.Column = spr_Pickup.Sheets(0).Columns("D/C").Index Then
            MenuBar.SetContextMenuEx(spr_Pickup, btnDC)
            Exit Sub
        ElseIf e.ColumnHeader And e.Column = spr_Pickup.Sheets(0).Columns("P").Index Then
            With spr_Pickup.Sheets(0)

                Dim c As Integer = .Columns("P").Index
                ' The sheet's Tag remembers the last bulk value for column P. Any Tag other than
                ' "P", including the initial one, sets every row to 1 and stores "P", and the next
                ' click sets every row to 0 and stores "C".
                If .Tag = "P" Then
                    .Cells(0, c, .RowCount - 1, c).Value = 0
                    .Tag = "C"
                Else
                    .Cells(0, c, .RowCount - 1, c).Value = 1
                    .Tag = "P"
                End If
            End With
        ElseIf e.Column = spr_Pickup.Sheets(0).Columns("D/C").Index Then
            ' A body click on D/C installs that row's combo, and Alt+Down opens its list.
            DCGubunComboSet(e.Row)
            SendKeys.Send("%{Down}")

        End If
        ' The menu is detached for every other click, so a context menu appears only right after
        ' the cases above.
        MenuBar.SetContextMenuEx(spr_Pickup, Nothing)
    End Sub

    Private Sub btnDC0_Click(sender As Object, e As EventArgs) Handles btnDC0.Click, btnDc1.Click, btnDC2.Click
        ' The last character of the button name is the D/C code. Code 0 blanks the whole D/C
        ' column, and code 1 or 2 writes the code, a space and the name from dcIndexNameSeek into
        ' every row.
        Dim aName As String = Microsoft.VisualBasic.Right(CType(sender, ButtonItem).Name, 1)
        Dim ItemName As String = dcIndexNameSeek(aName)

        With spr_Pickup.Sheets(0)
            Dim dCol As Integer = .Columns("D/C").Index
            .Cells(0, dCol, .RowCount - 1, dCol).Value = IIf(Val(aName) > 0, aName & Space(1) & ItemName, "")
        End With

    End Sub

    Private Sub btnPickup1_Click(sender As Object, e As EventArgs) Handles btnPickup1.Click, btnPickup0.Click, btnPickup2.Click
        ' The last character of the button name becomes the value written to column P, so
        ' btnPickup2 writes 2.
        Dim ItemName As Integer = Microsoft.VisualBasic.Right(CType(sender, ButtonItem).Name, 1)
        Dim i As Integer
        Dim sRange As FarPoint.Win.Spread.Model.CellRange
        Try
            With spr_Pickup.Sheets(0)
                ' i is still 0 here, so only the first selection is tested for rows before every
                ' selection is filled.
                sRange = .GetSelection(i)
                If sRange.RowCount > 0 Then
                    Dim aCol As Integer = .Columns("P").Index
                    For i = 0 To .SelectionCount - 1
                        sRange = .GetSelection(i)
                        .Cells(sRange.Row, aCol, sRange.Row + sRange.RowCount - 1, aCol).Value = ItemName
                    Next
                End If
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the end date from the start date: the same day, seven days later, or one month later.
    ''' </summary>
    Private Sub btn1Day_Click(sender As Object, e As EventArgs) Handles btn1Month.Click, btn7Day.Click, btn1Day.Click
        Dim sDate As String = dt_sYmd.Value
        Dim aName = sender.Name
        If aName = btn1Day.Name Then
            dt_eYmd.Value = dt_sYmd.Value
        ElseIf aName = btn7Day.Name Then
            dt_eYmd.Value = dt_sYmd.Value.AddDays(7)
        ElseIf aName = btn1Month.Name Then
            dt_eYmd.Value = dt_sYmd.Value.AddMonths(1)
        End If
    End Sub

    ''' <summary>
    ''' Builds one UNION ALL query with a subquery for each month from Symd's month through Eymd's
    ''' month. Each subquery reads that month's jy table in the schema named by DBNAME plus Saup and
    ''' returns one row per jy_yscode. monthTermSeek fills bSymd and bEymd, which bound jy_ymd
    ''' within that month.
    ''' </summary>
    Private Function jyUnionStringMaking(Saup As String, Symd As String, Eymd As String, hStr As String) As String
        jyUnionStringMaking = ""

        Dim bYmd As String = Microsoft.VisualBasic.Left(Symd, 6)
        Dim bYear As Integer = Val(Microsoft.VisualBasic.Left(bYmd, 4))
        Dim bMonth As Integer = Val(Mid(bYmd, 5, 2))
        Dim bSymd As String = ""
        Dim bEymd As String = ""
        Dim sTable As String
        Dim Bqry As String = ""
        Dim UnionStr As String = ""

        ' This is a string comparison, which orders correctly because both sides are six
        ' zero-padded digits in year-then-month order.
        While Trim(bYmd) <= Microsoft.VisualBasic.Left(Eymd, 6)
            Call cspModCommon.clsCalcModule.monthTermSeek(bYmd, Symd, Eymd, bSymd, bEymd)
            sTable = DBNAME & Saup & ".jy" & bYmd

            ' Each subquery is in parentheses so that its own GROUP BY and ORDER BY stay inside it
            ' within the UNION.
            Bqry = " (
                      SELECT jy_yscode, jy_myung
                      FROM " & sTable & "
                      WHERE jy_saup = '" & Saup & "' 
                      AND jy_weibgu = '1' 
                      AND jy_ymd >= '" & bSymd & "' 
                      AND jy_ymd <= '" & bEymd & "' 
                      AND jy_gu <> 'M' 
                      AND jy_yscode <> '' "

            If Trim(hStr) <> "" Then
                ' The type conditions are wrapped in parentheses so their ORs do not escape the
                ' surrounding ANDs.
                Bqry = Bqry + " AND ( " & hStr & " ) "
            End If

            Bqry = Bqry + "  AND jy_dc <> '1' 
                      GROUP BY jy_yscode
                      ORDER by jy_yscode ASC
                    ) "

            If Trim(UnionStr) = "" Then
                UnionStr = Bqry
            Else
                UnionStr = UnionStr & " UNION ALL " & Bqry
            End If

            ' The month rolls over after 12. A range from month 11 to month 2 of the next year
            ' gives months 11, 12, 1 and 2, which is four subqueries.
            bMonth = bMonth + 1

            If bMonth > 12 Then
                bYear = bYear + 1
                bMonth = 1
            End If
            bYmd = Format(bYear, "0000") & Format(bMonth, "00")
        End While

        jyUnionStringMaking = UnionStr

    End Function

    ''' <summary>
    ''' Joins with OR one condition for each checked type box from 1 to 6, and returns "" when none
    ''' is checked. Boxes 1 and 2 also need a non-empty jy_wecode, and box 5 covers the codes 10, 11
    ''' and 12. Checking boxes 3 and 6 gives "jy_hcode = '08' OR jy_hcode = '06'", which the caller
    ''' wraps in parentheses.
    ''' </summary>
    Private Function hCodeStringMaking() As String
        hCodeStringMaking = ""
        Dim i As Integer
        For i = 1 To 6
            If CType(FindControlByName("chk_Type" & i, Me), CheckBoxX).Checked = True Then
                Select Case i
                    Case 1
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " ( jy_hcode = '03' AND jy_wecode <> '' ) "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "( jy_hcode = '03' AND jy_wecode <> '' ) "
                        End If
                    Case 2
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " ( jy_hcode = '04' AND jy_wecode <> '' ) "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "( jy_hcode = '04' AND jy_wecode <> '' ) "
                        End If
                    Case 3
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " jy_hcode = '08' "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "jy_hcode = '08' "
                        End If
                    Case 4
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " jy_hcode = '09' "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "jy_hcode = '09' "
                        End If
                    Case 5
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " jy_hcode = '10' OR " & "jy_hcode = '11' OR jy_hcode = '12' "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "jy_hcode = '10' OR " & "jy_hcode = '11' OR jy_hcode = '12' "
                        End If
                    Case 6
                        If Trim(hCodeStringMaking) = "" Then
                            hCodeStringMaking = " jy_hcode = '06' "
                        Else
                            hCodeStringMaking = hCodeStringMaking & " OR " & "jy_hcode = '06' "
                        End If
                End Select
            End If
        Next

    End Function

    ''' <summary>
    ''' Refills com_Code with the distinct order codes found for the chosen business, dates and
    ''' types. The combo is cleared before any check, so a failed check or an empty result leaves it
    ''' empty.
    ''' </summary>
    Private Sub Mcombo_Code()
        Dim sSaup, sYmd, eYmd, sQry As String
        Dim dt As DataTable
        ' The business is taken from the first two characters of the combo text and must be
        ' numeric.
        sSaup = Microsoft.VisualBasic.Mid(com_saup.Text, 1, 2)
        sYmd = Format(dt_sYmd.Value, "yyyyMMdd")
        eYmd = Format(dt_eYmd.Value, "yyyyMMdd")

        ' The dates are compared as yyyyMMdd strings, which sort in date order.
        If Trim(sYmd) > Trim(eYmd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!")
            Exit Sub
        End If

        Dim oldCode As String = ""
        Dim code As String = ""
        Dim comment As String = ""
        Dim hStr As String = ""
        com_Code.DataSource = Nothing
        com_Code.Items.Clear()

        ''-[사업자]-''
        If IsNumeric(sSaup) = False Then
            MsgBox("사업자를 선택하세요.!!", vbInformation, "예시메디컬 (주)")
            Exit Sub
        End If
        hStr = ""

        ' When "all" is not checked, at least one type box must be checked.
        If chk_Type0.Checked = False Then  ''전체가 체크되어있지 않으면...' 
            hStr = hCodeStringMaking()
            If Trim(hStr) = "" Then
                Msg("자료구분을 선택하세요.!!")
                Exit Sub
            End If
        End If

        sQry = jyUnionStringMaking(sSaup, sYmd, eYmd, hStr)

        dt = My_SELECT(myCon, sQry, WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            dt.Dispose()
            dt = Nothing
            Exit Sub
        End If

        Dim sTemp As String

        If dt.Rows.Count > 0 Then
            Dim uItemlist2 As New Dictionary(Of String, String)
            Dim dr As DataRow
            ' An empty first entry lets the user pick no code.
            uItemlist2.Add("", "")
            For Each dr In dt.Rows
                code = Trim(dr.Item("jy_yscode") & "")
                comment = Trim(dr.Item("jy_myung") & "")

                ' Each month's rows come sorted by code, but a code ordered in several months
                ' comes again after other codes, so a code already listed is skipped too.
                If Trim(oldCode) <> Trim(code) AndAlso Not uItemlist2.ContainsKey(code) Then

                    sTemp = code
                    ' Each item is keyed by its code and displayed with the code padded to eight
                    ' characters, so "AB12" shows as "AB12" plus four spaces, then a space and the
                    ' name.
                    uItemlist2.Add(sTemp, LSet(code, 8) & " " & comment)

                    oldCode = code
                End If
            Next
            ' The dictionary is bound through a BindingSource, so Value is displayed and Key is
            ' the selected value.
            com_Code.DataSource = New BindingSource(uItemlist2, Nothing)
            com_Code.DisplayMember = "Value"
            com_Code.ValueMember = "Key"
            com_Code.DropDownWidth = 400
        End If
        dt.Dispose()
        dt = Nothing


    End Sub

    ''' <summary>
    ''' The list is rebuilt on every drop-down, so it follows the current filters, and each
    ''' drop-down runs the query again.
    ''' </summary>
    Private Sub com_Code_DropDown(sender As Object, e As EventArgs) Handles com_Code.DropDown
        Mcombo_Code()
    End Sub
End Class
