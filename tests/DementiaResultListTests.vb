' dementiaResultList → frmBatchDementiaResult: enter the month's MMSE/CDR/GDS results, list them over a period, void, print, Excel, search.
Imports cspModCommon
Imports lannoLia

Public Class DementiaResultListTests
    ''' <summary>
    ''' Each test gets a new instance, and so its own chart, from NewChart.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()

    Public Sub New()
        ' Runs before every test: clears results of charts starting with T and all DEM order lines
        ' in jy202612. INSERT IGNORE then makes sure the three test codes exist in yj without
        ' failing when they are already there.
        Sql("DELETE FROM cs2002.dementiaresultlist WHERE drl_chart LIKE 'T%'")
        Sql("DELETE FROM jinryo01.jy202612 WHERE jy_yscode LIKE 'DEM%'")
        Sql("INSERT IGNORE INTO cs2002.yj (ys_code, jk_kormyung, jk_ycode) VALUES ('DEMMMSE', 'MMSE', 'F6216'), ('DEMCDR', 'CDR', 'F6222'), ('DEMGDS', 'GDS', 'F6221')")
    End Sub

    ''' <summary>Admits the chart on 2026-12-01 and gives it a December visit on ymd with the given test orders; returns jr_auto.</summary>
    Private Function Visit(ymd As String, ParamArray codes As String()) As Long
        ' Defaults to an inpatient visit (weibgu "1").
        Return Visit("1", ymd, codes)
    End Function

    Private Function Visit(weibgu As String, ymd As String, codes As String()) As Long
        ' Only inpatient visits need an admission, and it is created once per chart. Later visits
        ' reuse the same 20261201 admission.
        If weibgu = "1" AndAlso Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.it WHERE it_chart = @p0", chart)) = 0 Then
            Sql("INSERT INTO cs2002.it (it_saup, it_gubun, it_chart, it_ibymd, it_fymd, it_bscode, it_suname, it_sex) VALUES ('01', '1', @p0, '20261201', '20261201', '101010101', '치매환자', 'F')", chart)
            Sql("INSERT INTO cs2002.ich (ch_saup, ch_gubun, ch_chart, ch_ibymd, ch_kwamok) VALUES ('01', '0', @p0, '20261201', '01')", chart)
        End If
        Sql("INSERT INTO jinryo01.jr202612 (jr_saup, jr_weibgu, jr_chart, jr_ibymd, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', @p2, @p0, '20261201', @p1, '1', '01', '치매환자', 'F', '80')", chart, ymd, weibgu)
        ' The visit's id is read back as the chart's highest jr_auto, which is the row just
        ' inserted.
        Dim jr = Convert.ToInt64(Scalar("SELECT MAX(jr_auto) FROM jinryo01.jr202612 WHERE jr_chart = @p0", chart))
        For Each c In codes
            ' Each code gets the DEM prefix, so it matches the yj rows seeded in the constructor.
            ' With no codes, the visit has no test orders.
            Sql("INSERT INTO jinryo01.jy202612 (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_yscode) VALUES (@p0, '01', @p4, @p1, @p2, '1', '01', @p3)", jr, chart, ymd, "DEM" & c, weibgu)
        Next
        Return jr
    End Function

    ''' <summary>
    ''' drl_eymd is six months after symd. "20260601" formats as 2026-06-01, adding six months gives
    ''' 2026-12-01, and that is stored as 20261201. jr defaults to 0 when no visit is linked.
    ''' </summary>
    Private Sub Result(symd As String, mmse As String, Optional jr As Long = 0)
        Sql("INSERT INTO cs2002.dementiaresultlist (drl_jrauto, drl_saup, drl_weibgu, drl_chart, drl_ibymd, drl_symd, drl_eymd, drl_suname, drl_bscode, drl_mmse, drl_nurse, drl_dc) VALUES (@p0, '01', '1', @p1, '20261201', @p2, @p3, '치매환자', '101010101', @p4, '간호사', '0')",
            jr, chart, symd, Format(DateAdd("m", 6, Format(Val(symd), "0000-00-00")), "yyyyMMdd"), mmse)
    End Sub

    Private Function Saved() As String
        ' Rows are ordered by drl_auto (insertion order) and joined with spaces. CONCAT_WS drops
        ' NULL arguments, so an empty slot such as "||" means the column holds an empty string.
        Return Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', drl_symd, drl_mmse, drl_cdr, drl_gds, drl_dc) ORDER BY drl_auto SEPARATOR ' ') FROM cs2002.dementiaresultlist WHERE drl_chart = @p0", chart) & ""
    End Function

    Private Function OpenDementia() As frmBatchDementiaResult
        Dim f = Open(Of frmBatchDementiaResult)("dementiaResultList")
        ' The start date is set before searching, so the December 10 visits are picked up.
        Ui(Sub() f.dt_sYmd.Value = #2026-12-10#)
        Click(f.btn_mSearch)
        Return f
    End Function

    Private Function Row(spr As FarPoint.Win.Spread.FpSpread, ParamArray cols As String()) As String
        Return Ui(Function()
                      Dim sv = spr.Sheets(0)
                      For r = 0 To sv.RowCount - 1
                          ' Returns the chosen columns of the first row for this chart, or Nothing
                          ' when the chart is not listed. Tests use Nothing as "not shown".
                          If sv.Cells(r, sv.Columns("차트번호").Index).Text = chart Then Return String.Join("|", cols.Select(Function(c) sv.Cells(r, sv.Columns(c).Index).Text))
                      Next
                      Return Nothing
                  End Function)
    End Function

    Private Sub SetCell(f As frmBatchDementiaResult, col As String, value As String)
        Ui(Sub()
               Dim sv = f.spr_Result.Sheets(0)
               ' First throws when the chart is not listed, so only call this after a search that
               ' shows it.
               Dim r = Enumerable.Range(0, sv.RowCount).First(Function(i) sv.Cells(i, sv.Columns("차트번호").Index).Text = chart)
               sv.Cells(r, sv.Columns(col).Index).Value = value
           End Sub)
    End Sub

    Private Function OpenList(symd As Date, eymd As Date) As frmBatchDementiaResult
        Dim f = Open(Of frmBatchDementiaResult)("dementiaResultList")
        Ui(Sub()
               ' Tab 1 is the period list.
               f.tab_Main.SelectedTabIndex = 1
               f.dt_sYmd.Value = symd
               f.dt_eYmd.Value = eymd
           End Sub)
        Click(f.btn_mSearch)
        Return f
    End Function

    ''' <summary>Answers the next modal window that is not a message box: fill types into its controls, then its button is pressed.</summary>
    Private Sub AnswerNext(button As String, fill As Action(Of List(Of Control)))
        Ui(Sub()
               Dim t As New Timer With {.Interval = 50}
               AddHandler t.Tick, Sub()
                                      For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not x.GetType().FullName.Contains("MessageBox")).ToList()
                                          Dim all = Descendants(m).ToList()
                                          ' Ampersands are removed so mnemonic captions such as
                                          ' "&Save" still match.
                                          Dim b = all.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
                                          If b Is Nothing Then Continue For
                                          ' The timer stops before fill and the click, so each
                                          ' call answers only one window.
                                          t.Stop()
                                          fill(all)
                                          b.PerformClick()
                                      Next
                                  End Sub
               t.Start()
           End Sub)
    End Sub

    ''' <summary>
    ''' Depth-first walk that yields each control before its own children.
    ''' </summary>
    Private Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In Descendants(ch)
                Yield g
            Next
        Next
    End Function

    <Fact>
    Public Sub ListsTheMonthsOrderedPatientsWithTheirLatestResult()
        ' The second visit has no orders. The next assert checks that it does not add a second row
        ' for the chart.
        Visit("20261210", "MMSE", "CDR")
        Visit("20261211")
        Result("20260601", "21")
        Dim f = OpenDementia()
        ' The new row has an empty MMSE and CDR. The MMSE_ and 시작일자_ columns carry the earlier
        ' result from 2026-06-01.
        Assert.Equal("2026-12-10|||21|2026-06-01", Row(f.spr_Result, "검사일자", "MMSE", "CDR", "MMSE_", "시작일자_"))
        ' Only ordered tests can be edited, so GDS (not ordered) is locked while MMSE and CDR are
        ' open.
        Assert.Equal({False, False, True}, Ui(Function()
                                                  Dim sv = f.spr_Result.Sheets(0)
                                                  Dim r = Enumerable.Range(0, sv.RowCount).First(Function(i) sv.Cells(i, sv.Columns("차트번호").Index).Text = chart)
                                                  Return {"MMSE", "CDR", "GDS"}.Select(Function(c) sv.Cells(r, sv.Columns(c).Index).Locked).ToArray()
                                              End Function))
        ' Column 1 holds the chart number here. The chart must appear exactly once despite two
        ' visits.
        Assert.Equal(1, Ui(Function() Enumerable.Range(0, f.spr_Result.Sheets(0).RowCount).Count(Function(r) f.spr_Result.Sheets(0).Cells(r, 1).Text = chart)))
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub OutpatientVisitsAreListedAndSavedAsOutpatientResults()
        ' The outpatient visit has no admission row.
        Visit("2", "20261210", {"CDR"})
        Dim f = OpenDementia()
        ' It is hidden while the inpatient option is chosen.
        Assert.Null(Row(f.spr_Result, "외/입"))
        Ui(Sub() f.rb_Weibgu2.Checked = True)
        Pump()
        Assert.Equal("|외래", Row(f.spr_Result, "입원일자", "외/입"))
        SetCell(f, "CDR", "2")
        Click(f.btn_mSave)
        ' The outpatient result is stored with weibgu 2 and an empty admission date.
        Assert.Equal("2||20261210|2", Scalar("SELECT CONCAT_WS('|', drl_weibgu, drl_ibymd, drl_symd, drl_cdr) FROM cs2002.dementiaresultlist WHERE drl_chart = @p0", chart))
    End Sub

    <Fact>
    Public Sub AccountsClerksDoNotSeePatientsWhoseAccountIsClosed()
        Visit("20261210", "MMSE")
        ' Both globals are saved and restored in the Finally, so later tests run with the default
        ' state.
        Dim stale = lannoLia.modEMRWardRecord.NursingState.Ibymd
        BaseListR.수납마감.사용 = True
        lannoLia.modEMRWardRecord.NursingState.Ibymd = ""
        Try
            Dim f = OpenDementia()
            ' With Part "8" the chart stays listed until a magam row covering its admission
            ' exists.
            Ui(Sub() f._currentUser.Part = "8")
            Click(f.btn_mSearch)
            Assert.NotNull(Row(f.spr_Result, "MMSE"))
            Sql("INSERT INTO cs2002.magam (mg_saup, mg_chart, mg_ibymd, mg_ymd) VALUES ('01', @p0, '20261201', '20261231')", chart)
            Click(f.btn_mSearch)
            Assert.Null(Row(f.spr_Result, "MMSE"))
        Finally
            BaseListR.수납마감.사용 = False
            lannoLia.modEMRWardRecord.NursingState.Ibymd = stale
        End Try
    End Sub

    <Fact>
    Public Sub SavesNewResultsThenUpdatesThemInPlace()
        Visit("20261210", "MMSE", "CDR")
        Dim f = OpenDementia()
        SetCell(f, "MMSE", "25")
        SetCell(f, "CDR", "1")
        Click(f.btn_mSave)
        Assert.Equal("20261210|25|1||0", Saved())
        ' After saving, the latest-result column shows the new score as well.
        Assert.Equal("25|25", Row(f.spr_Result, "MMSE", "MMSE_"))
        SetCell(f, "MMSE", "27")
        Click(f.btn_mSave)
        Assert.Equal("20261210|27|1||0", Saved())
        ' The second save updates the same row (Saved still shows one row) and records the
        ' updating user.
        Assert.Equal("NURSE", Scalar("SELECT drl_upuser FROM cs2002.dementiaresultlist WHERE drl_chart = @p0", chart))
    End Sub

    <Fact>
    Public Sub ClearingTheScoresVoidsTheSavedResultAndUnchangedRowsAreNotRewritten()
        Dim jr = Visit("20261210", "MMSE")
        Result("20261210", "24", jr)
        Dim f = OpenDementia()
        Assert.Equal("24", Row(f.spr_Result, "MMSE"))
        Click(f.btn_mSave)
        ' Saving with nothing changed is refused and leaves drl_update empty, so unchanged rows
        ' are not rewritten.
        Assert.Contains(Messages, Function(m) m.Contains("저장할 결과가 없습니다"))
        Assert.Equal("", Scalar("SELECT drl_update FROM cs2002.dementiaresultlist WHERE drl_chart = @p0", chart))
        SetCell(f, "MMSE", "")
        Click(f.btn_mSave)
        ' Clearing the only score voids the row (dc 1). The stored MMSE 24 is kept.
        Assert.Equal("20261210|24|||1", Saved())
        Assert.Equal("", Row(f.spr_Result, "MMSE"))
    End Sub

    <Fact>
    Public Sub ARowWithoutAnEndDateOrAUserWithoutTheInsertRightSavesNothing()
        Visit("20261210", "GDS")
        Dim f = OpenDementia()
        SetCell(f, "GDS", "3")
        ' An empty 종료일자 blocks the save with a message.
        SetCell(f, "종료일자", "")
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("치매검사 종료일자가 누락되었습니다"))
        SetCell(f, "종료일자", "2027-06-10")
        ' aInsert "0" removes the insert right, so the second attempt also saves nothing.
        Ui(Sub() f._currentUser.aInsert = "0")
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Equal("", Saved())
    End Sub

    <Fact>
    Public Sub ListsTheResultsWhosePeriodOverlapsTheSearch()
        ' The first result (2026-06-01..12-01) overlaps December, the second (2025-01-01..07-01)
        ' does not, and the third is voided below.
        Result("20260601", "21")
        Result("20250101", "18")
        Result("20261205", "26")
        Sql("UPDATE cs2002.dementiaresultlist SET drl_dc = '1' WHERE drl_chart = @p0 AND drl_symd = '20261205'", chart)
        Dim f = OpenList(#2026-12-01#, #2026-12-31#)
        ' The end date shows the six-month value computed in Result.
        Assert.Equal("2026-06-01|21|2026-12-01|입원", Row(f.spr_List, "검사일자", "MMSE", "종료일자", "외/입"))
        Assert.Equal(1, Ui(Function() Enumerable.Range(0, f.spr_List.Sheets(0).RowCount).Count(Function(r) f.spr_List.Sheets(0).Cells(r, 1).Text = chart)))
        Ui(Sub() f.dt_sYmd.Value = #2025-03-01#)
        Ui(Sub() f.dt_eYmd.Value = #2025-03-31#)
        Click(f.btn_mSearch)
        ' The 2025 result's period 01-01..07-01 overlaps March 2025, so it is found.
        Assert.Equal("18", Row(f.spr_List, "MMSE"))
    End Sub

    <Fact>
    Public Sub ListRefusesAStartAfterTheEnd()
        OpenList(#2026-12-31#, #2026-12-01#)
        Assert.Contains(Messages, Function(m) m.Contains("시작일자가 종료일자 보다 큽니다"))
    End Sub

    <Fact>
    Public Sub VoidsTheChosenResultFromTheList()
        Result("20261205", "26")
        Dim f = OpenList(#2026-12-01#, #2026-12-31#)
        Dim r = Ui(Function() Enumerable.Range(0, f.spr_List.Sheets(0).RowCount).First(Function(i) f.spr_List.Sheets(0).Cells(i, 1).Text = chart))
        ' The right-click selects the row before the context menu is used.
        ClickCell(f.spr_List, r, 1, MouseButtons.Right)
        Ui(Sub()
               Dim m = f.spr_List.ContextMenuStrip
               ' OnOpening is protected and is invoked by reflection, so the menu's Opening
               ' handlers run as they would on a real right-click.
               m.GetType().GetMethod("OnOpening", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {New ComponentModel.CancelEventArgs()})
               m.Items.Cast(Of ToolStripItem)().First(Function(i) i.Name = "btn_ResultDelete").PerformClick()
           End Sub)
        Pump()
        ' The confirmation names the patient and the start date of the result.
        Assert.Contains(Messages, Function(m) m.Contains("치매환자님의 2026년 12월 05일 치매검사결과를 삭제하시겠습니까?"))
        ' The voided row stays in the table with dc 1, and it leaves the list.
        Assert.Equal("20261205|26|||1", Saved())
        Assert.Null(Row(f.spr_List, "MMSE"))
    End Sub

    <Fact>
    Public Sub PrintsTheListWithTheStartDateInTheHeader()
        Result("20261205", "26")
        Dim f = OpenList(#2026-12-01#, #2026-12-31#)
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(pdfDir, "*.pdf"))
        ' The print dialog is accepted as it is.
        AnswerNext("OK", Sub(all)
                         End Sub)
        Click(f.btn_mPrint)
        Dim text = Printed(before, "치매검사 결과 리스트")
        Assert.Contains("치매환자", text)
        Assert.Contains("진료일 : 2026년 12월 01일", text)
    End Sub

    <Fact>
    Public Sub ExportsTheListToExcel()
        Result("20261205", "26")
        Dim f = OpenList(#2026-12-01#, #2026-12-31#)
        Dim xls = IO.Path.Combine(IO.Path.GetTempPath(), chart & ".xls")
        ' The dialog's file-name box is the combo box ending in .xls. Setting it to the temp path
        ' lets the file be read back below.
        AnswerNext("Save", Sub(all) all.OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xls")).Text = xls)
        Click(f.btn_mExcel)
        Dim cells As List(Of String)
        Using file = IO.File.OpenRead(xls)
            Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(file).GetSheetAt(0)
            ' Empty rows in the .xls have no row object and are skipped. The header row holds
            ' 차트번호.
            cells = Enumerable.Range(0, sheet.LastRowNum + 1).Where(Function(r) sheet.GetRow(r) IsNot Nothing).SelectMany(Function(r) sheet.GetRow(r).Cells.Select(Function(c) c.ToString())).ToList()
        End Using
        IO.File.Delete(xls)
        Assert.Contains(chart, cells)
        Assert.Contains("차트번호", cells)
    End Sub

    <Fact>
    Public Sub RightClickOnAHeaderFindsTheTypedText()
        Result("20261205", "26")
        ' The second chart has the same start date and is listed first, so the search must move
        ' away from row 0.
        Sql("INSERT INTO cs2002.dementiaresultlist (drl_saup, drl_weibgu, drl_chart, drl_symd, drl_eymd, drl_bscode, drl_dc) VALUES ('01', '1', @p0, '20261205', '20270605', '100000000', '0')", chart & "X")
        Dim f = OpenList(#2026-12-01#, #2026-12-31#)
        Assert.Equal(chart & "X", Ui(Function() f.spr_List.Sheets(0).Cells(0, 1).Text))
        ' The search prompt's first text box receives the chart number before OK.
        AnswerNext("OK", Sub(all) all.OfType(Of TextBox)().First().Text = chart)
        ClickCell(f.spr_List, 0, 1, MouseButtons.Right, header:=True)
        ' The search must move the active row to row 1, where this chart is listed.
        Assert.Equal(1, Ui(Function() f.spr_List.Sheets(0).ActiveRowIndex))
    End Sub
End Class
