' BatchActing → frmBatchActing: one day's ward orders, ticking the doses, saving the acting record, printing.
Imports cspModCommon
Imports lannoLia

Public Class BatchActingTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own chart from NewChart
    ''' and its rows don't mix with those of other tests.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' Both date keys are fixed when the instance is built; the visit day and the monthly table
    ''' names (jr, jy or ji followed by ym) all come from them.
    ''' </summary>
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' Holds the jr_auto of the visit made by the latest Patient call; Order links each new order
    ''' to it, so an order goes to whichever patient was set up last.
    ''' </summary>
    Private jrAuto As Long

    Private Sub Patient(Optional suname As String = "투약환자", Optional bscode As String = "1010101", Optional chart As String = Nothing)
        ' The parameter shadows the field, so a second patient is set up only when a chart is
        ' passed explicitly.
        If chart Is Nothing Then chart = Me.chart
        For Each t In {"jr", "jy", "ji"}
            ' The current month's tables are cloned from the 202612 ones, so the inserts below
            ' find a table with the same columns.
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{ym} LIKE jinryo01.{t}202612")
        Next
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun) VALUES ('01', @p0, @p1, '20260101', '20260101', @p2, '1')", chart, suname, bscode)
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_kwamok, ch_gubun, ch_jabo) VALUES ('01', @p0, '20260101', '01', '0', '1')", chart)
        Sql($"INSERT INTO jinryo01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', @p2, 'M', '70')", chart, ymd, suname)
        ' MAX picks the visit just inserted, because the chart is new and this is its only jr row
        ' this month.
        jrAuto = CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{ym} WHERE jr_chart = @p0", chart))
    End Sub

    ' An order of the day; a drug (03) takes its dose times from the usage, an injection (04) from kt.
    Private Function Order(code As String, hcode As String, yongbup As String, haesu As Integer, Optional chart As String = Nothing) As Long
        If chart Is Nothing Then chart = Me.chart
        ' haesu sets the number of dose times; in the first test a usage-01 drug with 3 gets three
        ' times, and an injection with 2 gets two.
        Sql($"INSERT INTO jinryo01.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_dup, jy_yscode, jy_myung, jy_hcode, jy_wecode, jy_yongbup, jy_ilto, jy_haesu, jy_bs) VALUES (@p0, '01', '1', @p1, @p2, '1', '01', 1, @p3, @p4, @p5, 'W', @p6, 1, @p7, '1')", jrAuto, chart, ymd, code, code & " 약", hcode, yongbup, haesu)
        ' Returns the new jy_auto, which Md uses to find the acting rows saved for this order.
        Return CLng(Scalar($"SELECT MAX(jy_auto) FROM jinryo01.jy{ym} WHERE jy_chart = @p0", chart))
    End Function

    Private Function OpenActing() As frmBatchActing
        Return Open(Of frmBatchActing)("BatchActing", chart)
    End Function

    Private Function Col(f As frmBatchActing, name As String) As Integer
        ' Columns are looked up by name on the 조회 sheet, so the tests don't depend on fixed column
        ' positions.
        Return Ui(Function() f.spr_ActingList.Sheets("조회").Columns(name).Index)
    End Function

    ' Each row of the list as "code usage | tick nurse time" for the six doses (empty doses left out).
    Private Function Rows(f As frmBatchActing) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_ActingList.Sheets("조회")
                      Dim t = Function(r As Integer, c As String) sv.Cells(r, sv.Columns(c).Index).Text
                      ' For each dose from 1 to 6 whose time is not blank, Val turns the C cell
                      ' into a number (a blank cell gives 0), and the nurse and the time follow
                      ' with no separator. An untouched 08:30 dose reads " 008:30", and an
                      ' injection with no usage text leaves two spaces before the bar.
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) t(r, "코드") & " " & t(r, "용법") & " |" &
                          String.Concat(Enumerable.Range(1, 6).Where(Function(k) t(r, "시간" & k) <> "").Select(Function(k) $" {Val(sv.Cells(r, sv.Columns("C" & k).Index).Value)}{t(r, "간호사" & k)}{t(r, "시간" & k)}"))).ToList()
                  End Function)
    End Function

    Private Sub Key(c As Control, k As Keys)
        ' OnKeyDown is protected, so reflection calls it with a KeyEventArgs for the key, as if
        ' the control had focus and received it.
        Ui(Sub() c.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)}))
        Pump(100)
    End Sub

    Private Function Md(col As String, jyAuto As Long, Optional tbl As String = "md") As String
        ' col goes into the SQL as an expression, so callers pass CONCAT_WS lists; GROUP_CONCAT
        ' joins one value per md or mdlog row for this chart and order.
        Return CStr(Scalar($"SELECT GROUP_CONCAT({col}) FROM cs2002.{tbl} WHERE md_chart = @p0 AND md_jyauto = @p1", chart, jyAuto))
    End Function

    <Fact>
    Public Sub ListsTheDaysOrdersOfTheChartWithTheirDoseTimes()
        Patient()
        Order("A001", "03", "01", 3)
        Order("B002", "04", "", 2)
        Dim f = OpenActing()
        ' Usage 01 gives the drug its three times (08:30, 13:00, 18:30), and the injection with no
        ' usage gets 08:00 and 20:00 for its two doses; every dose starts with a 0 tick and no
        ' nurse.
        Assert.Equal({"A001 1일 3회 매식후 30분 | 008:30 013:00 018:30", "B002  | 008:00 020:00"}, Rows(f))
        ' Column 1 of the first row holds the patient's name.
        Assert.Equal("투약환자", Ui(Function() f.spr_ActingList.Sheets("조회").Cells(0, 1).Text))
    End Sub

    <Fact>
    Public Sub CodeAndUsageFiltersNarrowTheList()
        Patient()
        Order("A001", "03", "01", 3)
        Order("A002", "03", "03", 1)
        Order("B002", "04", "", 2)
        Dim f = OpenActing()
        Ui(Sub()
               ' The code combo is filled first, so setting SelectedValue to A002 finds an entry.
               f.Mcombo_Code()
               f.com_code.SelectedValue = "A002"
           End Sub)
        Click(f.btn_mSearch)
        Assert.Equal({"A002"}, Rows(f).Select(Function(r) r.Substring(0, 4)))
        Ui(Sub()
               ' Index 0 takes the code choice off A002, so the next result comes from the usage
               ' filter alone.
               f.com_code.SelectedIndex = 0
               f.chk_Type0.Checked = True
               f.Mcombo_Yongbup()
               ' Usage value 1301 keeps A001, whose order usage is 01, and drops A002 (usage 03)
               ' and the injection without a usage.
               f.Com_Yongbup.SelectedValue = "1301"
           End Sub)
        Click(f.btn_mSearch)
        Assert.Equal({"A001"}, Rows(f).Select(Function(r) r.Substring(0, 4)))
    End Sub

    <Fact>
    Public Sub WardChoiceKeepsThePatientsOfItsRooms()
        Dim other = NewChart()
        Patient("1병동환자", chart:=other)
        Order("A001", "03", "01", 3, other)
        ' This patient gets bscode 2020201 instead of the default 1010101, and its name is built
        ' from the chart so names() can find it.
        Patient(chart & "병동", "2020201")
        ' Each Order must follow its own Patient call, because the next Patient call replaces
        ' jrAuto.
        Order("A001", "03", "01", 3)
        Dim f = OpenActing()
        Dim names = Function() Ui(Function()
                                      Dim sv = f.spr_ActingList.Sheets("조회")
                                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, 1).Text).ToList()
                                  End Function)
        ' With all charts chosen, the list can hold rows from beyond this test, so the checks use
        ' Contains.
        Ui(Sub() f.chk_ChartAll.Checked = True)
        Click(f.btn_mSearch)
        Assert.Contains(chart & "병동", names())
        ' Choosing ward 01 drops the patient with bscode 2020201.
        Ui(Sub() f.com_bydong.SelectedValue = "01")
        Click(f.btn_mSearch)
        Assert.DoesNotContain(chart & "병동", names())
    End Sub

    <Fact>
    Public Sub ProcessingStateChoosesGivenOrPendingOrders()
        Patient()
        Order("A001", "03", "01", 3)
        Order("A002", "03", "03", 1)
        ' A001 is marked with jy_bilto 1 and the visit with jr_etc4 '1'; the two processing states
        ' below tell the orders apart.
        Sql($"UPDATE jinryo01.jy{ym} SET jy_bilto = 1 WHERE jy_chart = @p0 AND jy_yscode = 'A001'", chart)
        Sql($"UPDATE jinryo01.jr{ym} SET jr_etc4 = '1' WHERE jr_auto = @p0", jrAuto)
        Dim old = modCommon.WSREC
        ' WSREC is read through the shared module, so the old value is put back in Finally, even
        ' when an assertion fails.
        modCommon.WSREC.Setup206 = "Y"
        Try
            Dim f = OpenActing()
            ' State 2 lists only A001, the order with jy_bilto set, and state 4 lists only A002.
            Ui(Sub() f.rb_handling2.Checked = True)
            Click(f.btn_mSearch)
            Assert.Equal({"A001"}, Rows(f).Select(Function(r) r.Substring(0, 4)))
            Ui(Sub() f.rb_handling4.Checked = True)
            Click(f.btn_mSearch)
            Assert.Equal({"A002"}, Rows(f).Select(Function(r) r.Substring(0, 4)))
        Finally
            modCommon.WSREC = old
        End Try
    End Sub

    <Fact>
    Public Sub UsageListWithChosenOrderTypesAsksForNoType()
        Dim f = OpenActing()
        Ui(Sub() f.Mcombo_Yongbup())
        ' In the default form state both type boxes are ticked, and building the usage list raises
        ' no message containing 자료구분.
        Assert.True(Ui(Function() f.chk_Type1.Checked AndAlso f.chk_Type2.Checked))
        Assert.DoesNotContain(Messages, Function(m) m.Contains("자료구분"))
    End Sub

    <Fact>
    Public Sub EnterInTheChartBoxShowsThePatientsName()
        ' Only a wj row is inserted; no visit or order is needed for the name lookup.
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname) VALUES (@p0, '조회환자')", chart)
        Dim f = OpenActing()
        Ui(Sub() f.txt_chart.Text = chart)
        Key(f.txt_chart, Keys.Enter)
        Assert.Equal("조회환자", Ui(Function() f.txt_suName.Text))
    End Sub

    <Fact>
    Public Sub APatientWithoutOrdersShowsAnEmptyList()
        Patient()
        Dim f = OpenActing()
        ' The chart has a visit but no orders yet.
        Assert.Empty(Rows(f))
        Order("A001", "03", "01", 3)
        ' The order is added after the form opened, so only a new search shows it.
        Click(f.btn_mSearch)
        Assert.Single(Rows(f))
    End Sub

    <Fact>
    Public Sub ADayWithPatientsButNoOrdersShowsAnEmptyList()
        Patient()
        Dim day = New Date(Now.Year, Now.Month, 1).AddMonths(-2)
        ' Only a visit row is inserted, with no jy rows; Patient creates only the current month's
        ' tables, so the jr table for this earlier month must already exist.
        Sql($"INSERT INTO jinryo01.jr{day:yyyyMM} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname) VALUES ('01', '1', @p0, @p1, '1', '01', '투약환자')", chart, Format(day, "yyyyMMdd"))
        Dim f = OpenActing()
        Ui(Sub() f.ActingDate.Value = day)
        Click(f.btn_mSearch)
        Assert.Empty(Rows(f))
    End Sub

    <Fact>
    Public Sub SearchWithoutAChartAsksForOneAndKeepsTheButtons()
        Dim f = OpenActing()
        Ui(Sub()
               ' Both ways of choosing patients are emptied: the all-charts box is unticked and
               ' the chart box is blank.
               f.chk_ChartAll.Checked = False
               f.txt_chart.Text = ""
           End Sub)
        Click(f.btn_mSearch)
        Assert.Contains(Messages, Function(m) m.Contains("차트번호를 입력하세요"))
        ' The buttons stay enabled after the refused search, so the user can enter a chart and
        ' search again.
        Assert.True(Ui(Function() f.btn_mSearch.Enabled AndAlso f.btn_mSave.Enabled))
    End Sub

    <Fact>
    Public Sub TicksByCellHeaderAndEnterInATimeColumn()
        Patient()
        Order("A001", "03", "01", 3)
        Order("B002", "04", "", 2)
        Dim f = OpenActing()
        ' A click on a C cell ticks that single dose, here dose 2 of row 0.
        ClickCell(f.spr_ActingList, 0, Col(f, "C2"))
        ' A click on the C1 header ticks the first dose in every row.
        ClickCell(f.spr_ActingList, 0, Col(f, "C1"), header:=True)
        Ui(Sub() f.spr_ActingList.Sheets("조회").SetActiveCell(1, Col(f, "시간3")))
        ' Enter with row 1's 시간3 cell active ticks B002's second dose and records CurrentUser.Name
        ' as the nurse, unlike the clicks above.
        Key(f.spr_ActingList, Keys.Enter)
        Assert.Equal({"A001 1일 3회 매식후 30분 | 1간호사08:30 1간호사13:00 018:30", $"B002  | 1간호사08:00 1{CurrentUser.Name}20:00"}, Rows(f))
        ' A second click on the C1 header sets dose 1 back to 0 in both rows and leaves the other
        ' ticks as they are.
        ClickCell(f.spr_ActingList, 0, Col(f, "C1"), header:=True)
        Assert.Equal({"A001 1일 3회 매식후 30분 | 0간호사08:30 1간호사13:00 018:30", $"B002  | 0간호사08:00 1{CurrentUser.Name}20:00"}, Rows(f))
    End Sub

    <Fact>
    Public Sub BulkTimeBoxRetimesTheColumnsScheduledDoses()
        Patient()
        Order("A001", "03", "01", 3)
        Order("A003", "03", "03", 1)
        Dim f = OpenActing()
        ' A right click on the 시간2 header opens the mtxtTime box for that column.
        ClickCell(f.spr_ActingList, 0, Col(f, "시간2"), MouseButtons.Right, header:=True)
        Assert.True(Ui(Function() f.mtxtTime.Visible))
        Ui(Sub() f.mtxtTime.Text = "1415")
        ' Enter applies 1415 to dose 2: A001 moves from 13:00 to 14:15, and A003, which has a
        ' single dose, still shows only 08:30.
        Key(f.mtxtTime, Keys.Enter)
        Assert.Equal({"A001 1일 3회 매식후 30분 | 008:30 014:15 018:30", "A003 1일 1회 아침 식후 30분 | 008:30"}, Rows(f))
        ' A click on an ordinary cell hides the box again.
        ClickCell(f.spr_ActingList, 0, Col(f, "코드"))
        Assert.False(Ui(Function() f.mtxtTime.Visible))
    End Sub

    <Fact>
    Public Sub MenuActsRefusesAndCancelsTheSelectedDoses()
        Patient()
        Order("A001", "03", "01", 3)
        Order("B002", "04", "", 2)
        Dim f = OpenActing()
        ' OnOpening is protected, so reflection raises it, letting the menu prepare its items as
        ' it does when opened; the item is then found by Name.
        Dim menu = Function(name As String) Ui(Function()
                                                   Dim m = f.spr_ActingList.ContextMenuStrip
                                                   m.GetType().GetMethod("OnOpening", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m, {New ComponentModel.CancelEventArgs()})
                                                   Return m.Items.Cast(Of ToolStripItem)().First(Function(i) i.Name = name)
                                               End Function)
        ' The selection covers both rows and four columns, starting at C1.
        Ui(Sub() f.spr_ActingList.Sheets("조회").AddSelection(0, Col(f, "C1"), 2, 4))
        ClickCell(f.spr_ActingList, 0, Col(f, "C1"), MouseButtons.Right)
        Ui(Sub() menu("mnuAct").PerformClick())
        ' mnuAct ticks A001's first two doses and B002's first dose with 1.
        Assert.Equal({"A001 1일 3회 매식후 30분 | 1간호사08:30 1간호사13:00 018:30", "B002  | 1간호사08:00 020:00"}, Rows(f))
        ClickCell(f.spr_ActingList, 1, Col(f, "시간3"))
        ClickCell(f.spr_ActingList, 1, Col(f, "시간3"), MouseButtons.Right)
        ' Refuse on B002's second dose sets its tick to 2.
        Ui(Sub() menu("mnuRefuse").PerformClick())
        ClickCell(f.spr_ActingList, 0, Col(f, "간호사1"))
        ClickCell(f.spr_ActingList, 0, Col(f, "간호사1"), MouseButtons.Right)
        ' Cancel on A001's dose 1 sets it back to 0 with no nurse and leaves the other ticks.
        Ui(Sub() menu("mnuActcancel").PerformClick())
        Assert.Equal({"A001 1일 3회 매식후 30분 | 008:30 1간호사13:00 018:30", "B002  | 1간호사08:00 2간호사20:00"}, Rows(f))
    End Sub

    <Fact>
    Public Sub SavesTheDosesToMdMdlogJyJiAndTheVisitsState()
        Patient()
        Dim jy = Order("A001", "03", "01", 3)
        ' The ji row carries the same visit, chart, day and code as the order, so the save's
        ' effect on ji can be checked.
        Sql($"INSERT INTO jinryo01.ji{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yscode, jy_hcode) VALUES (@p0, '01', '1', @p1, @p2, 'A001', '03')", jrAuto, chart, ymd)
        Dim old = modCommon.WSREC
        modCommon.WSREC.Setup206 = "Y"
        modCommon.WSREC.Setup204 = "Y"
        Try
            Dim f = OpenActing()
            ClickCell(f.spr_ActingList, 0, Col(f, "C1"))
            Click(f.btn_mSave)
            Assert.Contains(Messages, Function(m) m.Contains("저장을 완료"))
            ' The md row holds the tick, the nurse and time 0830 for dose 1, and 0 with no user
            ' for dose 2.
            Assert.Equal("1|간호사|0830|0|", Md("CONCAT_WS('|', md_chk1, md_user1, md_time1, md_chk2, md_user2)", jy))
            ' mdlog receives a row with the same md_auto and dose-1 values.
            Assert.Equal(Md("CONCAT_WS('|', md_auto, md_chk1, md_user1, md_time1)", jy), Md("CONCAT_WS('|', md_auto, md_chk1, md_user1, md_time1)", jy, "mdlog"))
            ' With one of three doses given, jy_rilto is 1 and jy_bilto is 2, and jy_etc1 begins
            ' with the user ID and a tab.
            Assert.StartsWith("1|2|" & CurrentUser.ID & vbTab, CStr(Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto, jy_etc1) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy)))
            Assert.StartsWith("1|2|" & CurrentUser.ID & vbTab, CStr(Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto, jy_etc1) FROM jinryo01.ji{ym} WHERE jy_chart = @p0", chart)))
            ' jr_etc4 is 1 while only part of the day's doses is given.
            Assert.Equal("1", Scalar($"SELECT jr_etc4 FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto))

            ' Header clicks tick doses 2 and 3, which completes the order.
            ClickCell(f.spr_ActingList, 0, Col(f, "C2"), header:=True)
            ClickCell(f.spr_ActingList, 0, Col(f, "C3"), header:=True)
            Click(f.btn_mSave)
            Assert.Equal("1|1|1", Md("CONCAT_WS('|', md_chk1, md_chk2, md_chk3)", jy))
            Assert.Equal("1|1|1", Md("CONCAT_WS('|', md_chk1, md_chk2, md_chk3)", jy, "mdlog"))
            ' After all three doses, jy_rilto is 3 and jy_bilto is 1, and jr_etc4 goes to 2.
            Assert.Equal("3|1", Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy))
            Assert.Equal("2", Scalar($"SELECT jr_etc4 FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto))
        Finally
            modCommon.WSREC = old
        End Try
    End Sub

    <Fact>
    Public Sub SavingAgainWithoutAChangeKeepsTheActingHistory()
        Patient()
        Dim jy = Order("A001", "03", "01", 3)
        Dim old = modCommon.WSREC
        modCommon.WSREC.Setup206 = "Y"
        Try
            Dim f = OpenActing()
            ClickCell(f.spr_ActingList, 0, Col(f, "C1"))
            Click(f.btn_mSave)
            Dim history = CStr(Scalar($"SELECT jy_etc1 FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy))
            ' The second save has no change in the ticks.
            Click(f.btn_mSave)
            Assert.StartsWith(CurrentUser.ID & vbTab, history)
            ' jy_etc1 gets no second entry.
            Assert.Equal(history, Scalar($"SELECT jy_etc1 FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy))
        Finally
            modCommon.WSREC = old
        End Try
    End Sub

    <Fact>
    Public Sub SaveWithoutTheInputRightIsRefused()
        Patient()
        Dim jy = Order("A001", "03", "01", 3)
        Dim f = OpenActing()
        ' The form's own user record loses the input right after the form has opened.
        Ui(Sub() f.CurrentUser.aInsert = "0")
        ClickCell(f.spr_ActingList, 0, Col(f, "C1"))
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        ' No md row is written for the chart.
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.md WHERE md_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub PrintsTheDaysOrdersWithTheirGivenDoses()
        ' INSERT IGNORE leaves an existing kt row with code 2546 untouched, so the test can run
        ' more than once.
        Sql("INSERT IGNORE INTO cs2002.kt (kt_code, kt_myung) VALUES ('2546', '060009001200150018002100')")
        Patient()
        Order("PRNA", "03", "01", 3)
        Order("PRNB", "04", "", 2)
        Order("PRNC", "04", "", 6)
        Dim f = OpenActing()
        ' Rows are found by their code prefix, so the test doesn't depend on the order of the
        ' list.
        ClickCell(f.spr_ActingList, Rows(f).FindIndex(Function(r) r.StartsWith("PRNA")), Col(f, "C2"))
        ' The view is scrolled to start at C4, so PRNC's C6 cell can be clicked.
        Ui(Sub() f.spr_ActingList.SetViewportLeftColumn(0, Col(f, "C4")))
        ClickCell(f.spr_ActingList, Rows(f).FindIndex(Function(r) r.StartsWith("PRNC")), Col(f, "C6"))
        Click(f.btn_mSave)
        ' The PDFs already present are recorded, so the file from this print can be told apart.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(PdfDir, "*.pdf"))
        Click(f.btn_mPrint)
        Dim text = Printed(before, "병동별 Acting")
        ' The PDF's fonts drop the glyphs they use first, so the second order's code and the given doses' times are read (21:00 a sixth).
        Assert.Contains("PRNB", text)
        Assert.Contains("13:00", text)
        Assert.Contains("21:00", text)
    End Sub
End Class
