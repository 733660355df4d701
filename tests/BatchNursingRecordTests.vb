' BatchNursingRecord → frmBatchNursingRecord (+ frmBatchNursingAdd): the ward's patients of a day, one batch of
' nursing records typed for the selected rows, saved to ns with its logs, listed again by time, edited, deleted.
Imports System.Threading
Imports cspModCommon
Imports lannoLia

Public Class BatchNursingRecordTests
    Implements IDisposable

    Private ReadOnly chart As String = NewChart()
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")

    ''' <summary>
    ''' xUnit disposes each test's instance after the test, so CloseAll runs after every test in
    ''' this class.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' An inpatient of ward 101 whose stay (ich) runs from startYmd to endYmd.
    Private Sub Patient(c As String, name As String, Optional startYmd As String = "20260101", Optional endYmd As String = "")
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_sex, it_birthday) VALUES ('01', @p0, @p1, '20260101', '20260101', '101010101', 'F', '19500101')", c, name)
        ' The stay row takes MAX(it_auto) of the chart in the same statement, tying it to the
        ' admission just inserted; startYmd and endYmd decide whether the chart is listed on the
        ' day shown.
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_startymd, ch_endymd, ch_jabo) SELECT MAX(it_auto), '01', @p0, '20260101', @p1, @p2, '0' FROM cs2002.it WHERE it_chart = @p0", c, startYmd, endYmd)
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode, bsh_jinchal) VALUES (@p0, '20260101', '20260101', '101010101', '01')", c)
    End Sub

    ' A record of an earlier batch (ns_etc1 = its time) for the chart today.
    Private Function Record(c As String, time As String, text As String, Optional user As String = "NURSE") As Long
        ' ns_time and ns_etc1 both get the time, which is how a record belongs to a batch time
        ' picked in com_hTime; ns_dc '0' leaves it undeleted, and user fills ns_username for the
        ' restricted-delete test.
        Sql("INSERT INTO cs2002.ns (ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_dup, ns_time, ns_etc1, ns_bscode, ns_suname, ns_neyong1, ns_username, ns_dc) VALUES ('01', @p0, '20260101', @p1, 1, @p2, @p2, '101010101', '환자', @p3, @p4, '0')", c, ymd, time, text, user)
        ' MAX(ns_auto) is the row just inserted, since one chart's records are written one at a
        ' time here.
        Return CLng(Scalar("SELECT MAX(ns_auto) FROM cs2002.ns WHERE ns_chart = @p0", c))
    End Function

    Private Function OpenRecord() As frmBatchNursingRecord
        Return Open(Of frmBatchNursingRecord)("BatchNursingRecord")
    End Function

    ' The listed rows of the given charts as "chart|time|problem|activity|auto".
    Private Function Rows(f As frmBatchNursingRecord, ParamArray charts As String()) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_RecordList.Sheets(0)
                      ' Column 1 holds the chart, so only rows of the requested charts are kept,
                      ' in grid order.
                      Return Enumerable.Range(0, sv.RowCount).Where(Function(r) charts.Contains(sv.Cells(r, 1).Text)) _
                          .Select(Function(r) String.Join("|", {1, 4, 5, 6, 9}.Select(Function(k) sv.Cells(r, k).Text))).ToList()
                  End Function)
    End Function

    ' Makes the rows of the charts the selection (the first one active).
    Private Sub SelectRows(f As frmBatchNursingRecord, ParamArray charts As String())
        Ui(Sub()
               Dim sv = f.spr_RecordList.Sheets(0)
               ' Clearing first makes the selection exactly the requested charts instead of adding
               ' them to what was selected before.
               sv.ClearSelection()
               Dim first = True
               For r = 0 To sv.RowCount - 1
                   If Not charts.Contains(sv.Cells(r, 1).Text) Then Continue For
                   ' The first matching row also gets the active cell, which the delete test
                   ' relies on when only one chart is selected.
                   If first Then sv.SetActiveCell(r, 1) : first = False
                   sv.AddSelection(r, 1, 1, 1)
               Next
           End Sub)
    End Sub

    ' Picks a batch time in com_hTime as a user does (opening the list fills it).
    Private Sub PickTime(f As frmBatchNursingRecord, time As String)
        Ui(Sub()
               ' OnDropDown is invoked through reflection because the list of times is filled only
               ' when it opens; IndexOf gives -1 for a time not in the list.
               f.com_hTime.GetType().GetMethod("OnDropDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.com_hTime, {EventArgs.Empty})
               f.com_hTime.SelectedIndex = f.com_hTime.Items.IndexOf(time)
           End Sub)
        Pump(100)
    End Sub

    ' Runs the add button; while frmBatchNursingAdd is open modally, work drives it.
    Private Sub AddThrough(f As frmBatchNursingRecord, work As Action(Of frmBatchNursingAdd))
        ' The click runs on a background task because the dialog is modal and the click does not
        ' return until it closes, so the test thread stays free to find and drive it.
        Dim t = Tasks.Task.Run(Sub() Ui(Sub() f.btn_sRecordAdd.RaiseClick()))
        Dim d As frmBatchNursingAdd = Nothing
        ' Polls up to 100 × 100 ms, about 10 seconds, for the dialog to appear in
        ' Application.OpenForms.
        For i = 1 To 100
            d = Ui(Function() Application.OpenForms.OfType(Of frmBatchNursingAdd)().FirstOrDefault())
            If d IsNot Nothing Then Exit For
            Thread.Sleep(100)
        Next
        Assert.NotNull(d)
        ' work must close the dialog, by saving or exiting, or the wait below times out after 10
        ' seconds and the test fails.
        work(d)
        Assert.True(t.Wait(10000))
        Pump(100)
    End Sub

    Private Sub DoubleClickPhrase(d As frmBatchNursingAdd, group As String, phrase As String)
        Ui(Sub()
               Dim g = d.Adt_NurseCode.Nodes.Cast(Of DevComponents.AdvTree.Node)().First(Function(n) n.Text = group)
               g.Expand()
               ' The phrase is matched on the child node's cell 3 text, not on the node's own
               ' text.
               Dim p = g.Nodes.Cast(Of DevComponents.AdvTree.Node)().First(Function(n) n.Cells(3).Text = phrase)
               ' Reflection invokes the tree's non-public double-click handler with a two-click
               ' left-button event on the found phrase node.
               d.Adt_NurseCode.GetType().GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.Adt_NurseCode, {New TreeNodeMouseClickEventArgs(p, MouseButtons.Left, 2, 0, 0)})
           End Sub)
    End Sub

    <Fact>
    Public Sub ListsThePatientsStayingOnTheDay()
        Dim gone = chart & "G"
        Patient(chart, "입원환자")
        Patient(gone, "퇴원환자", endYmd:=Format(Now.AddDays(-1), "yyyyMMdd"))
        Dim f = OpenRecord()
        ' The gone patient's stay ended yesterday, so only chart is listed; an unsaved row shows
        ' empty time, problem and activity and auto 0.
        Assert.Equal({chart & "||||0"}, Rows(f, chart, gone))
        Dim shown = Ui(Function()
                           Dim sv = f.spr_RecordList.Sheets(0)
                           Dim r = Enumerable.Range(0, sv.RowCount).First(Function(k) sv.Cells(k, 1).Text = chart)
                           Return sv.Cells(r, 0).Text & "|" & sv.Cells(r, 2).Text & "|" & sv.Cells(r, 3).Text
                       End Function)
        ' The age is this year minus the 1950 birth year, so in 2026 the expected text is "F/76".
        Assert.Equal("101|입원환자|F/" & (Now.Year - 1950), shown)
    End Sub

    <Fact>
    Public Sub AddDialogPutsTypedCodesAndPickedPhrasesIntoTheSelectedRows()
        Dim other = chart & "B"
        Patient(chart, "가환자")
        Patient(other, "나환자")
        Dim f = OpenRecord()
        ' The row time comes from dt_STime, so the 09:30 set here is what both rows show after
        ' adding.
        Ui(Sub() f.dt_STime.Value = Today.AddHours(9).AddMinutes(30))
        SelectRows(f, chart, other)
        AddThrough(f, Sub(d)
                          Assert.Contains(chart, Ui(Function() d.lblInfo.Text))
                          ' Enter after typing "0003" is what puts "수면 양상 관찰 필요" into the problem
                          ' cell, as the final assertion shows.
                          Ui(Sub() d.txt_Code.Text = "0003")
                          Ui(Sub() d.txt_Code.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d.txt_Code, {New KeyEventArgs(Keys.Enter)}))
                          Ui(Sub()
                                 ' Switching from rb_Handle to rb_Activity sends the phrases
                                 ' picked next to the activity column.
                                 d.rb_Handle.Checked = False
                                 d.rb_Activity.Checked = True
                             End Sub)
                          DoubleClickPhrase(d, "투약", "처방된 약 투약함")
                          DoubleClickPhrase(d, "활력징후", "V/S 측정함")
                          Click(d.btn_mSave)
                      End Sub)
        Dim act = "처방된 약 투약함" & vbLf & "V/S 측정함"
        ' Both selected rows get the same text, with the two phrases joined by a line break;
        ' carriage returns are removed so the comparison holds whether the form writes CRLF or LF.
        Assert.Equal({$"{chart}|09:30|수면 양상 관찰 필요|{act}|0", $"{other}|09:30|수면 양상 관찰 필요|{act}|0"}, Rows(f, chart, other).Select(Function(r) r.Replace(vbCr, "")))
    End Sub

    <Fact>
    Public Sub ClosingTheAddDialogWithoutAddingLeavesTheRowAsItWas()
        Patient(chart, "가환자")
        Dim f = OpenRecord()
        SelectRows(f, chart)
        AddThrough(f, Sub(d)
                          Ui(Sub() d.txt_Handle.Text = "쓰다 만 글")
                          Click(d.btn_mExit)
                      End Sub)
        ' Exiting without adding discards the typed text, so the row keeps its empty time, problem
        ' and activity and auto 0.
        Assert.Equal({chart & "||||0"}, Rows(f, chart))
    End Sub

    <Fact>
    Public Sub PhrasePanelFillsTheSelectedRowsProblemOrActivity()
        Patient(chart, "가환자")
        Dim f = OpenRecord()
        Ui(Sub() f.dt_STime.Value = Today.AddHours(14))
        SelectRows(f, chart)
        Ui(Sub()
               ' The phrase panel is the one frmNurseCode placed in pnlList; Single fails if there
               ' are none or several.
               Dim panel = f.pnlList.Controls.OfType(Of ComPublic.frmNurseCode)().Single()
               Dim all = Function(c As Control) c.Controls.Cast(Of Control)()
               Dim tree = all(panel).OfType(Of TreeView)().Single()
               ' Nodes("관찰") looks up the group by node key, and the phrase child is then found by
               ' its text.
               Dim node = tree.Nodes("관찰").Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "통증 호소 없음")
               tree.GetType().GetMethod("OnNodeMouseDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tree, {New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0)})
           End Sub)
        ' Without the add dialog, a double-click writes the phrase into the problem cell of the
        ' selected row and stamps the dt_STime time, 14:00.
        Assert.Equal({chart & "|14:00|통증 호소 없음||0"}, Rows(f, chart))
    End Sub

    <Fact>
    Public Sub SavesTheBatchToNsWithLogAndSignatureThenUpdatesItWhenListedByTime()
        Patient(chart, "가환자")
        Dim f = OpenRecord()
        Ui(Sub()
               f.dt_STime.Value = Today.AddHours(7).AddMinutes(5)
               Dim sv = f.spr_RecordList.Sheets(0)
               Dim r = Enumerable.Range(0, sv.RowCount).First(Function(k) sv.Cells(k, 1).Text = chart)
               ' Cells 5 and 6 are the problem and activity columns that Rows reads.
               sv.Cells(r, 5).Value = "낙상 위험"
               sv.Cells(r, 6).Value = "침상 난간 올림"
           End Sub)
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장완료"))
        Dim auto = CLng(Scalar("SELECT ns_auto FROM cs2002.ns WHERE ns_chart = @p0", chart))
        ' The time 07:05 is stored without its colon in both ns_time and ns_etc1, and ns_dc is 0.
        Assert.Equal("0705|0705|낙상 위험|침상 난간 올림|NURSE|간호사|D|101010101|0", Scalar("SELECT CONCAT_WS('|', ns_time, ns_etc1, ns_neyong1, ns_neyong2, ns_username, ns_nurse, ns_shift, ns_bscode, ns_dc) FROM cs2002.ns WHERE ns_auto = @p0", auto))
        ' The insert writes one log row, with index A, holding the problem text.
        Assert.Equal("A|낙상 위험", Scalar("SELECT GROUP_CONCAT(CONCAT(ns_logindex, '|', ns_neyong1)) FROM cs2002.nslogs WHERE ns_auto = @p0", auto))
        Assert.Equal("201|10|" & ymd, Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', cl_kind, cl_logkind, cl_ymd)) FROM cs2002.certlog WHERE cl_chart = @p0", chart))

        ' Picking 07:05 reloads the saved batch, so the row now carries its ns_auto and the next
        ' save updates instead of inserting.
        PickTime(f, "07:05")
        Assert.Equal({$"{chart}|07:05|낙상 위험|침상 난간 올림|{auto}"}, Rows(f, chart))
        Ui(Sub()
               Dim sv = f.spr_RecordList.Sheets(0)
               sv.Cells(Enumerable.Range(0, sv.RowCount).First(Function(k) sv.Cells(k, 1).Text = chart), 5).Value = "낙상 위험 없음"
           End Sub)
        Click(f.btn_mSave)
        ' There is still one row for the chart, now with the edited problem and ns_upuser set, and
        ' the log gains U after A in log order.
        Assert.Equal("1|낙상 위험 없음|NURSE", Scalar("SELECT CONCAT_WS('|', COUNT(*), MAX(ns_neyong1), MAX(ns_upuser)) FROM cs2002.ns WHERE ns_chart = @p0", chart))
        Assert.Equal("A,U", Scalar("SELECT GROUP_CONCAT(ns_logindex ORDER BY ns_logauto) FROM cs2002.nslogs WHERE ns_auto = @p0", auto))
    End Sub

    <Fact>
    Public Sub RowsWithoutTextAreNotSavedAndSavingNeedsTheInputRight()
        Patient(chart, "가환자")
        Dim f = OpenRecord()
        ' With every text cell empty, saving writes nothing.
        Click(f.btn_mSave)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.ns WHERE ns_chart = @p0", chart)))
        Ui(Sub()
               Dim sv = f.spr_RecordList.Sheets(0)
               sv.Cells(Enumerable.Range(0, sv.RowCount).First(Function(k) sv.Cells(k, 1).Text = chart), 5).Value = "기록"
               ' Clearing the insert right makes the second save refuse with a message before
               ' anything is written.
               f.mUsrR.aInsert = "0"
           End Sub)
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.ns WHERE ns_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub DeletesTheWholeBatchOfTheChosenTimeOnlyWhenConfirmed()
        Dim other = chart & "B"
        Patient(chart, "가환자")
        Patient(other, "나환자")
        Dim a = Record(chart, "0611", "첫째")
        Dim b = Record(other, "0611", "둘째")
        Dim kept = Record(chart, "0612", "다른 시간")
        Dim f = OpenRecord()
        PickTime(f, "06:11")
        Assert.Equal({$"{chart}|06:11|첫째||{a}", $"{other}|06:11|둘째||{b}"}, Rows(f, chart, other))
        ' Answer set to No makes the confirmation decline; Finally sets it back to Yes so later
        ' confirmations, here and in other tests, are accepted.
        Answer = DialogResult.No
        Try
            Click(f.btn_mDelete)
        Finally
            Answer = DialogResult.Yes
        End Try
        ' The confirmation was declined, so neither 06:11 record is marked deleted.
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.ns WHERE ns_dc = '1' AND ns_auto IN (@p0, @p1)", a, b)))
        ' The delete targets the time in dt_STime, which the prompt shows as "06시 11분"; the 0612
        ' record is outside that batch.
        Ui(Sub() f.dt_STime.Value = Today.AddHours(6).AddMinutes(11))
        Click(f.btn_mDelete)
        Assert.Contains(Messages, Function(m) m.Contains("06시 11분에 일괄입력한 간호기록지를 삭제하시겠습니까"))
        ' Deleting sets ns_dc to '1' rather than removing rows, so in ns_auto order a and b read 1
        ' and kept stays 0.
        Assert.Equal("1|1|0", Scalar("SELECT GROUP_CONCAT(ns_dc ORDER BY ns_auto SEPARATOR '|') FROM cs2002.ns WHERE ns_auto IN (@p0, @p1, @p2)", a, b, kept))
        ' The delete records ns_dcuser and adds a D log row for the record.
        Assert.Equal("NURSE|D", Scalar("SELECT CONCAT(MAX(n.ns_dcuser), '|', GROUP_CONCAT(l.ns_logindex)) FROM cs2002.ns n JOIN cs2002.nslogs l ON l.ns_auto = n.ns_auto WHERE n.ns_auto = @p0", a))
        ' The deletion is signed for the records' date.
        Assert.Equal(ymd, Scalar("SELECT GROUP_CONCAT(cl_ymd) FROM cs2002.certlog WHERE cl_chart = @p0", other))
        ' Deleted records drop out of the list.
        Assert.Empty(Rows(f, chart, other))
    End Sub

    <Fact>
    Public Sub DeletesTheActiveRecordOrTheSelectedOnesButNotAnotherUsersWhenRestricted()
        Dim other = chart & "B", third = chart & "C"
        Patient(chart, "가환자")
        Patient(other, "나환자")
        Patient(third, "다환자")
        Dim a = Record(chart, "0513", "하나")
        Dim b = Record(other, "0513", "둘")
        Dim c = Record(third, "0513", "셋", user:="OTHER")
        Dim f = OpenRecord()
        PickTime(f, "05:13")
        SelectRows(f, chart)
        ' With only chart selected, btn_sRecordDelete marks just a and leaves b and c.
        Ui(Sub() f.btn_sRecordDelete.RaiseClick())
        Pump(100)
        Assert.Equal("1|0|0", Scalar("SELECT GROUP_CONCAT(ns_dc ORDER BY ns_auto SEPARATOR '|') FROM cs2002.ns WHERE ns_auto IN (@p0, @p1, @p2)", a, b, c))
        Dim old = modCommon.WSREC
        ' PassYn is set to True for this step only; Finally assigns the saved value back.
        modCommon.WSREC.PassYn = True
        Try
            SelectRows(f, third)
            Ui(Sub() f.btn_sRecordDelete.RaiseClick())
            Pump(100)
        Finally
            modCommon.WSREC = old
        End Try
        ' While PassYn is True, the record written by OTHER is refused with a message and stays
        ' undeleted.
        Assert.Contains(Messages, Function(m) m.Contains("다른사용자가 등록한 간호기록은 삭제할 수 없습니다"))
        Assert.Equal("1|0|0", Scalar("SELECT GROUP_CONCAT(ns_dc ORDER BY ns_auto SEPARATOR '|') FROM cs2002.ns WHERE ns_auto IN (@p0, @p1, @p2)", a, b, c))
        ' Once the setting is back, selecting two rows deletes both, OTHER's record included.
        SelectRows(f, other, third)
        Ui(Sub() f.btn_sRecordDelete.RaiseClick())
        Pump(100)
        Assert.Equal("1|1|1", Scalar("SELECT GROUP_CONCAT(ns_dc ORDER BY ns_auto SEPARATOR '|') FROM cs2002.ns WHERE ns_auto IN (@p0, @p1, @p2)", a, b, c))
    End Sub
End Class
