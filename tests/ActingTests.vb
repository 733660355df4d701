' Acting → frmActing: a ward's orders of a day with their dose slots, ticking, saving the acting, cancel/edit time, print.
Imports cspModCommon
Imports lannoLia

''' <summary>
''' Every test builds its own admitted patient, visits and orders in the database, then drives
''' frmActing and checks its sheet or the rows it saved. xUnit makes a new instance of the class for
''' each Fact, so each test gets its own chart and starts with fresh counters.
''' </summary>
Public Class ActingTests
    ''' <summary>
    ''' Every row the helpers insert uses this chart, and the MAX(...) lookups in Visit and Order
    ''' filter on it alone, so they find the rows just inserted.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' Visit sets these two and Order reads them, so Order only works after a Visit (Patient makes
    ''' one for today); a later Visit moves the following orders to that visit.
    ''' </summary>
    Private jrAuto As Long
    Private jrYmd As String
    ''' <summary>
    ''' Order adds one before each insert, so a test's orders get jy_dup 1, 2, 3 in the order they
    ''' are made.
    ''' </summary>
    Private dup As Integer

    ''' <summary>
    ''' Admission rows in it, ich and bsh for the chart, then today's visit. Bed code 1010101 is
    ''' what the search shows as room "101".
    ''' </summary>
    Private Sub Patient()
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_gubun) VALUES ('01', @p0, '액팅환자', '20260101', '20260101', '1')", chart)
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_startymd, ch_kwamok, ch_gubun) VALUES ('01', @p0, '20260101', '20260101', '01', '0')", chart)
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20260101', '20260101', '1010101')", chart)
        Visit(ymd)
    End Sub

    ' A visit of the day (its month tables made when missing); the orders that follow belong to it.
    Private Sub Visit(day As String)
        ' Tables for month 202612 must already exist, because the other months are copied from
        ' them; for example, day 20250315 creates jinryo01.jr202503, jy202503 and ji202503 LIKE
        ' the 202612 tables.
        For Each t In {"jr", "jy", "ji"}
            If Left(day, 6) <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{Left(day, 6)} LIKE jinryo01.{t}202612")
        Next
        Sql($"INSERT INTO jinryo01.jr{Left(day, 6)} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', '액팅환자', 'F', '80')", chart, day)
        ' The newest jr_auto of this chart in the visit's month table, which is the row just
        ' inserted.
        jrAuto = CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{Left(day, 6)} WHERE jr_chart = @p0", chart))
        jrYmd = day
    End Sub

    ' A received (jy_bs 1) order of the day: a drug (03) with usage 01 has 08:30 13:00 18:30, an injection (04) its kt times.
    Private Function Order(code As String, Optional hcode As String = "03", Optional yongbup As String = "01", Optional haesu As Integer = 3, Optional more As String = "") As Long
        ' The order goes into the jy table of the visit's month, so a visit from yesterday in the
        ' previous month gets orders in that month's table.
        Dim t = "jinryo01.jy" & Left(jrYmd, 6)
        dup += 1
        ' Parameters by position: @p0 visit jr_auto, @p1 chart, @p2 visit day, @p3 code, @p4 name
        ' "code 약", @p5 hcode, @p6 usage, @p7 doses (jy_haesu), @p8 dup; jy_ilto is always 1.
        Sql($"INSERT INTO {t} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_dup, jy_yscode, jy_myung, jy_hcode, jy_wecode, jy_yongbup, jy_ilto, jy_haesu, jy_bs) VALUES (@p0, '01', '1', @p1, @p2, '1', '01', @p8, @p3, @p4, @p5, 'W', @p6, 1, @p7, '1')", jrAuto, chart, jrYmd, code, code & " 약", hcode, yongbup, haesu, dup)
        ' The order's jy_auto is returned so tests can look up its md, jy and certlog rows.
        Dim a = CLng(Scalar($"SELECT MAX(jy_auto) FROM {t} WHERE jy_chart = @p0", chart))
        ' more is a raw SET clause pasted into the SQL, for example "jy_bilto = 1" or "jy_dc =
        ' '1'", so a test can give an order a state the insert does not set.
        If more <> "" Then Sql($"UPDATE {t} SET {more} WHERE jy_auto = @p0", a)
        Return a
    End Function

    ''' <summary>
    ''' Tests that change filters before the first search pass False and click btnSearch themselves.
    ''' </summary>
    Private Function OpenActing(Optional search As Boolean = True) As frmActing
        Dim f = Open(Of frmActing)("Acting", chart)
        If search Then Click(f.btnSearch)
        Return f
    End Function

    ''' <summary>
    ''' Column index by name on sheet 0, as ClickCell needs it.
    ''' </summary>
    Private Function Col(f As frmActing, name As String) As Integer
        Return Ui(Function() f.sprActing.Sheets(0).Columns(name).Index)
    End Function

    ' Each row as "code | tick nurse time" for its timed slots.
    Private Function Rows(f As frmActing) As List(Of String)
        ' Output example: "A001 | 008:30 013:00 018:30". Each slot with a non-empty time adds a
        ' space, Val of its T check cell (0 or 1), its nurse and its time, so "1간호사08:30" is
        ' ticked by 간호사 at 08:30. Slots with no time are left out altogether.
        Return Ui(Function()
                      Dim sv = f.sprActing.Sheets(0)
                      Dim t = Function(r As Integer, c As String) sv.Cells(r, sv.Columns(c).Index).Text
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) t(r, "코드") & " |" &
                          String.Concat(Enumerable.Range(1, 6).Where(Function(k) Trim(Replace(t(r, "Time" & k), ":", "")) <> "").Select(Function(k) $" {Val(sv.Cells(r, sv.Columns("T" & k).Index).Value)}{t(r, "Nurse" & k)}{t(r, "Time" & k)}"))).ToList()
                  End Function)
    End Function

    ''' <summary>
    ''' The first word of each row, that is the code, joined by commas, for example "A002,B001".
    ''' </summary>
    Private Function Codes(f As frmActing) As String
        Return String.Join(",", Rows(f).Select(Function(r) r.Split(" "c)(0)))
    End Function

    ' Answers the next modal window that is not a message box (MyMsg choices, InputBox): types text, presses the button.
    Private Sub AnswerNext(button As String, Optional text As String = Nothing)
        Ui(Sub()
               Dim t As New Timer With {.Interval = 50}
               AddHandler t.Tick, Sub()
                                      ' Modal windows without the wanted button are skipped, and
                                      ' the timer keeps running until one that has it appears.
                                      For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                          Dim all = Descendants(m).ToList()
                                          ' The "&" mnemonic marks are removed, so "OK" also
                                          ' matches a caption of "&OK".
                                          Dim b = all.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
                                          If b Is Nothing Then Continue For
                                          t.Stop()
                                          ' When text is given, the window must contain a TextBox,
                                          ' because First() has nothing to return otherwise; only
                                          ' the first TextBox is filled.
                                          If text IsNot Nothing Then all.OfType(Of TextBox)().First().Text = text
                                          b.PerformClick()
                                      Next
                                  End Sub
               t.Start()
           End Sub)
    End Sub

    ''' <summary>
    ''' Depth first: each control comes before its own children.
    ''' </summary>
    Private Iterator Function Descendants(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In Descendants(ch)
                Yield g
            Next
        Next
    End Function

    ''' <summary>
    ''' One "a|b|c" string per md row of this order, with rows joined by commas. CONCAT_WS leaves
    ''' NULL columns out but keeps empty strings, which is why "0||1300" shows an empty nurse.
    ''' </summary>
    Private Function Md(cols As String, jy As Long) As String
        Return CStr(Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {cols})) FROM cs2002.md WHERE md_chart = @p0 AND md_jyauto = @p1", chart, jy))
    End Function

    <Fact>
    Public Sub SearchListsTheChartsOrdersOfTheDayWithTheirDoseSlots()
        Patient()
        Order("A001")
        Order("A002", yongbup:="03", haesu:=1)
        Dim f = OpenActing()
        ' A001 has usage 01 and 3 doses, so it gets three unticked slots; A002 has usage 03 and 1
        ' dose, so it gets only the 08:30 slot.
        Assert.Equal({"A001 | 008:30 013:00 018:30", "A002 | 008:30"}, Rows(f))
        ' Row 0 shows room 101 from the bed code, the name, and sex/age built from jr_sex 'F' and
        ' jr_age '80'.
        Assert.Equal("101|액팅환자|F/80", Ui(Function()
                                                 Dim sv = f.sprActing.Sheets(0)
                                                 Return sv.Cells(0, sv.Columns("병실").Index).Text & "|" & sv.Cells(0, sv.Columns("수진자").Index).Text & "|" & sv.Cells(0, sv.Columns("성/나이").Index).Text
                                             End Function))
    End Sub

    <Fact>
    Public Sub DoseSlotsAreThoseBatchActingShowsForTheSameOrders()
        ' INSERT IGNORE keeps an existing kt row, so the test can run again. The expected C001
        ' times 0700 and 1900 are the two halves of this kt_myung.
        Sql("INSERT IGNORE INTO cs2002.kt (kt_code, kt_myung) VALUES ('25A2', '07001900')")
        Patient()
        Order("A002", yongbup:="02", haesu:=2)
        Order("B001", hcode:="04", yongbup:="", haesu:=2)
        Order("C001", hcode:="10", yongbup:="", haesu:=2)
        Dim untimed = Order("D001", hcode:="08", yongbup:="", haesu:=2)
        ' Unlike Rows, every one of the six time cells is written, empty or not, so the expected
        ' strings also show which slot each time fills.
        Dim slots = Function(sv As FarPoint.Win.Spread.SheetView, time As String) Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, sv.Columns("코드").Index).Text &
                        String.Concat(Enumerable.Range(1, 6).Select(Function(k) "|" & Trim(Replace(sv.Cells(r, sv.Columns(time & k).Index).Text, ":", ""))))).ToList()
        Dim f = OpenActing()
        Dim acting = Ui(Function() slots(f.sprActing.Sheets(0), "Time"))
        ' A002 (usage 02, 2 doses) fills slots 1 and 3 and leaves slot 2 empty; D001 (hcode 08)
        ' has two slots, both 0000.
        Assert.Equal({"A002|0830||1830|||", "B001|0800||2000|||", "C001|0700|1900||||", "D001|0000|0000||||"}, acting)
        ' Saved with no tick: the order without kt times stays undone, and BatchActing reads the drug's md row as unchanged.
        Click(f.btnSave)
        ' The untimed order D001 is the one checked.
        Assert.Equal("0", Scalar($"SELECT jy_bilto FROM jinryo01.jy{ym} WHERE jy_auto = @p0", untimed).ToString())
        Dim b = Open(Of frmBatchActing)("BatchActing", chart)
        Ui(Sub() b.chk_Type0.Checked = True)
        Click(b.btn_mSearch)
        ' frmBatchActing's 조회 sheet, read through its 시간 columns, must give the same strings as
        ' frmActing did.
        Assert.Equal(acting, Ui(Function() slots(b.spr_ActingList.Sheets("조회"), "시간")))
        Assert.NotEqual(Color.Purple, Ui(Function() b.spr_ActingList.Sheets("조회").Cells(0, b.spr_ActingList.Sheets("조회").Columns("명칭").Index).ForeColor))
    End Sub

    <Fact>
    Public Sub TheOrdersStoredKindComesBeforeTheKindOfItsCode()
        Patient()
        Order("A001")
        Order("H001", hcode:="04", yongbup:="", haesu:=1, more:="jy_etc25 = '침술'")
        Dim f = OpenActing()
        Assert.Equal({"내복", "침술"}, Ui(Function() Enumerable.Range(0, 2).Select(Function(r) f.sprActing.Sheets(0).Cells(r, f.sprActing.Sheets(0).Columns("구분").Index).Text).ToArray()))
    End Sub

    <Fact>
    Public Sub PeriodSearchListsEachDaysOrdersUnderTheirDate()
        Patient()
        Order("A001")
        ' From here jrAuto and jrYmd point to yesterday's visit, so A002 is stored on that day.
        Visit(Format(Now.AddDays(-1), "yyyyMMdd"))
        Order("A002", yongbup:="03", haesu:=1)
        ' The patient moved to room 102 today: each day's orders show the room of their own day.
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20260101', @p1, '1010102')", chart, ymd)
        Dim f = OpenActing(False)
        Click(f.chk기간)
        Ui(Sub() f.dtiSymd.Value = Now.AddDays(-1))
        Click(f.btnSearch)
        ' Expected: yesterday's A002 in room 101 (the first bed row) and today's A001 in room 102
        ' (the bed row added today).
        Assert.Equal({Format(Now.AddDays(-1), "yyyy-MM-dd") & " A002 101", Format(Now, "yyyy-MM-dd") & " A001 102"}, Ui(Function()
                                                                                                                     Dim sv = f.sprActing.Sheets(0)
                                                                                                                     Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, sv.Columns("일자").Index).Text & " " & sv.Cells(r, sv.Columns("코드").Index).Text & " " & sv.Cells(r, sv.Columns("병실").Index).Text).ToList()
                                                                                                                 End Function))
        Assert.True(Ui(Function() f.sprActing.Sheets(0).Columns("일자").Visible))
    End Sub

    <Fact>
    Public Sub StateTypeCodeAndUsageFiltersNarrowTheSearch()
        Patient()
        Order("A001", more:="jy_bilto = 1")
        Order("A002", yongbup:="03", haesu:=1, more:="jy_bilto = 2")
        Order("B001", hcode:="04", yongbup:="", haesu:=2)
        Dim f = OpenActing(False)
        ' Filters add up from call to call, because setup changes only what it names. Later steps
        ' therefore clear the filter before setting the next one (chkType2 off, cmbYsCode "").
        Dim search = Function(setup As Action) As String
                         Ui(setup)
                         Click(f.btnSearch)
                         Return Codes(f)
                     End Function
        Assert.Equal("A001", search(Sub() f.optOk1.Checked = True))
        Assert.Equal("B001", search(Sub() f.optOk2.Checked = True))
        Assert.Equal("A002", search(Sub() f.optOk3.Checked = True))
        ' 미처리부분 returns both A002 (bilto 2) and B001 (bilto unset).
        Assert.Equal("A002,B001", search(Sub() f.opt미처리부분.Checked = True))
        Assert.Equal("B001", search(Sub()
                                        f.optOk0.Checked = True
                                        f.chkType2.Checked = True
                                    End Sub))
        Assert.Equal("A002", search(Sub()
                                        f.chkType2.Checked = False
                                        ' The code combo text has two spaces between the code and
                                        ' "code 약", and the usage combo below follows the same
                                        ' pattern.
                                        f.cmbYsCode.Text = "A002  A002 약"
                                    End Sub))
        Assert.Equal("A002", search(Sub()
                                        f.cmbYsCode.Text = ""
                                        f.cmbYongbup.Text = "03  아침"
                                    End Sub))
    End Sub

    <Fact>
    Public Sub OrdersNotReceivedCancelledOrNotForActingAreLeftOutAndDischargeDrugsAreOneDose()
        Patient()
        Order("A001")
        Order("A002", more:="jy_bs = '0'")
        Order("A003", more:="jy_dc = '1'")
        Order("N001")
        Order("Y001", more:="jy_tewonyak = '1'")
        Sql("INSERT INTO cs2002.ys (ys_code, ys_notacting) VALUES ('N001', '1')")
        Try
            Dim f = OpenActing()
            Assert.Equal("A001", Codes(f))
            Ui(Sub() f.chkTewonYak.Checked = True)
            Click(f.btnSearch)
            ' Y001 has 3 doses like A001, but it gets the single 08:30 slot.
            Assert.Equal({"A001 | 008:30 013:00 018:30", "Y001 | 008:30"}, Rows(f))
        Finally
            ' The ys row is keyed by code, not by this chart, so Finally removes it even when an
            ' assertion fails.
            Sql("DELETE FROM cs2002.ys WHERE ys_code = 'N001'")
        End Try
    End Sub

    <Fact>
    Public Sub TicksByCellAndTogglesAColumnByItsHeader()
        Patient()
        Order("A001")
        Order("A002", yongbup:="03", haesu:=1)
        Dim f = OpenActing()
        ClickCell(f.sprActing, 0, Col(f, "T2"))
        ClickCell(f.sprActing, 0, Col(f, "T1"), header:=True)
        Assert.Equal({"A001 | 108:30 113:00 018:30", "A002 | 108:30"}, Rows(f))
        ClickCell(f.sprActing, 0, Col(f, "T1"), header:=True)
        Assert.Equal({"A001 | 008:30 113:00 018:30", "A002 | 008:30"}, Rows(f))
    End Sub

    <Fact>
    Public Sub HeaderRightClickSelectsAllCancelsUnsavedOrAllAndSetsOneTime()
        Patient()
        Dim jy = Order("A001")
        Order("A002", yongbup:="03", haesu:=1)
        ' md_haesu is 3 and only slot 1 is ticked; slots 2 to 6 are '0'.
        Sql("INSERT INTO cs2002.md (md_saup, md_chart, md_ymd, md_jyauto, md_dup, md_haesu, md_chk1, md_user1, md_time1, md_chk2, md_chk3, md_chk4, md_chk5, md_chk6) VALUES ('01', @p0, @p1, @p2, 1, 3, '1', '간호사', '0830', '0', '0', '0', '0', '0')", chart, ymd, jy)
        Dim f = OpenActing()
        ' AnswerNext has to be armed before the right click, because the click waits for the
        ' choice window to close.
        Dim choose = Sub(button As String, column As String)
                         AnswerNext(button)
                         ClickCell(f.sprActing, 0, Col(f, column), MouseButtons.Right, header:=True)
                     End Sub
        choose("전체선택", "T1")
        Assert.Equal({"A001 | 1간호사08:30 013:00 018:30", "A002 | 108:30"}, Rows(f))
        ' 미처리취소 unticks only A002's unsaved tick, so the saved tick on A001 stays.
        choose("미처리취소", "T1")
        Assert.Equal({"A001 | 1간호사08:30 013:00 018:30", "A002 | 008:30"}, Rows(f))
        ' 전체취소 also unticks the saved slot, but its nurse name stays in the row.
        choose("전체취소", "T1")
        Assert.Equal({"A001 | 0간호사08:30 013:00 018:30", "A002 | 008:30"}, Rows(f))
        ' A right click on the Time2 header asks for a time. "1415" becomes 14:15 in A001's slot
        ' 2; A002 has no slot 2 and stays as it was.
        AnswerNext("OK", "1415")
        ClickCell(f.sprActing, 0, Col(f, "Time2"), MouseButtons.Right, header:=True)
        Assert.Equal({"A001 | 0간호사08:30 014:15 018:30", "A002 | 008:30"}, Rows(f))
    End Sub

    <Fact>
    Public Sub DialysisOrdersAreHiddenOrAloneByChoiceAndRefuseTicks()
        Patient()
        Order("A001")
        Order("D001", more:="jy_jgubun = 'di'")
        ' The switch is shared module state, so it is saved here and put back in Finally.
        Dim old = modCommon.BaseListR.투석실.투석오더사용여부
        modCommon.BaseListR.투석실.투석오더사용여부 = True
        Try
            Dim f = OpenActing()
            Assert.Equal("A001", Codes(f))
            Ui(Sub() f.cmbSearchGubun.SelectedIndex = 2)
            Click(f.btnSearch)
            Assert.Equal("D001", Codes(f))
            Ui(Sub() f.cmbSearchGubun.SelectedIndex = 0)
            Click(f.btnSearch)
            ' Row 1 is D001: neither this cell click nor the T1 header click below ticks it, while
            ' A001 gets its slot 1.
            ClickCell(f.sprActing, 1, Col(f, "T2"))
            ClickCell(f.sprActing, 0, Col(f, "T1"), header:=True)
            Assert.Equal({"A001 | 108:30 013:00 018:30", "D001 | 008:30 013:00 018:30"}, Rows(f))
        Finally
            modCommon.BaseListR.투석실.투석오더사용여부 = old
        End Try
    End Sub

    <Fact>
    Public Sub SavesTheActingToMdJyJiTheVisitAndTheCertificationLog()
        Patient()
        Dim jy = Order("A001")
        Sql($"INSERT INTO jinryo01.ji{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yscode, jy_hcode) VALUES (@p0, '01', '1', @p1, @p2, 'A001', '03')", jrAuto, chart, ymd)
        ' WSREC is module state shared with other tests; the old value is put back in Finally.
        Dim old = modCommon.WSREC
        modCommon.WSREC.Setup204 = "Y"
        Try
            Dim f = OpenActing()
            ClickCell(f.sprActing, 0, Col(f, "T1"))
            Click(f.btnSave)
            Assert.Contains(Messages, Function(m) m.Contains("저장을 완료"))
            ' Slot 1 is saved with the current user and 0830, and slot 2 keeps its time 1300 with
            ' tick 0 and an empty nurse.
            Assert.Equal("1|" & CurrentUser.Name & "|0830|0||1300", Md("md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2", jy))
            ' jy_etc1 must begin with the user ID followed by a tab.
            Assert.StartsWith("1|2|" & CurrentUser.ID & vbTab, CStr(Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto, jy_etc1) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy)))
            Assert.Equal("1|2", Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto) FROM jinryo01.ji{ym} WHERE jy_chart = @p0", chart))
            Assert.Equal("1", Scalar($"SELECT jr_etc4 FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto))
            Assert.Equal({"A001 | 1" & CurrentUser.Name & "08:30 013:00 018:30"}, Rows(f))

            ClickCell(f.sprActing, 0, Col(f, "T2"))
            ClickCell(f.sprActing, 0, Col(f, "T3"))
            Click(f.btnSave)
            ' The second save changes the same md row: there is still exactly one md row for the
            ' order.
            Assert.Equal(1L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.md WHERE md_jyauto = @p0", jy)))
            Assert.Equal("3|1", Scalar($"SELECT CONCAT_WS('|', jy_rilto, jy_bilto) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy))
            Assert.Equal("2", Scalar($"SELECT jr_etc4 FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto))
            ' Each save writes one certlog row for the order, kind 10 for the first and 20 for the
            ' second.
            Assert.Equal($"10|{jy},20|{jy}", Scalar("SELECT GROUP_CONCAT(CONCAT(cl_logkind, '|', cl_autos) ORDER BY cl_auto) FROM cs2002.certlog WHERE cl_chart = @p0", chart))
        Finally
            modCommon.WSREC = old
        End Try
    End Sub

    <Fact>
    Public Sub SearchSaveAndPrintAreRefusedWithoutTheirRights()
        Patient()
        Order("A001")
        Dim f = OpenActing()
        ClickCell(f.sprActing, 0, Col(f, "T1"))
        Ui(Sub()
               f.mUsrR.aInsert = "0"
               f.mUsrR.aPrint = "0"
           End Sub)
        Click(f.btnSave)
        Click(f.btnPrint)
        Ui(Sub() f.mUsrR.aSelect = "0")
        Click(f.btnSearch)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Contains(Messages, Function(m) m.Contains("`인쇄`권한이 없습니다"))
        Assert.Contains(Messages, Function(m) m.Contains("`조회`권한이 없습니다"))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.md WHERE md_chart = @p0", chart)))
        ' The refused search also leaves the sheet without rows.
        Assert.Empty(Rows(f))
    End Sub

    <Fact>
    Public Sub ADayWithoutMonthTablesShowsNothingAndKeepsTheButtons()
        Patient()
        Order("A001")
        Dim f = OpenActing()
        ' The search must not fail on the missing month tables: the sheet ends with no rows and
        ' all three buttons enabled.
        Ui(Sub() f.dtiSymd.Value = New Date(2001, 1, 1))
        Click(f.btnSearch)
        Assert.Empty(Rows(f))
        Assert.True(Ui(Function() f.btnSearch.Enabled AndAlso f.btnSave.Enabled AndAlso f.btnPrint.Enabled))
    End Sub

    <Fact>
    Public Sub ContextMenuCancelsAndRetimesTheSelectedSlots()
        Patient()
        Order("A001")
        Dim f = OpenActing()
        ClickCell(f.sprActing, 0, Col(f, "T1"))
        ClickCell(f.sprActing, 0, Col(f, "T2"))
        Ui(Sub()
               f.sprActing.Sheets(0).ClearSelection()
               f.sprActing.Sheets(0).AddSelection(0, Col(f, "T1"), 1, 1)
               ' Menu item 취소 is clicked with only T1 of row 0 selected.
               f.취소.PerformClick()
           End Sub)
        ' Slot 1 drops out of the output because its time is now empty, and Rows skips slots
        ' without a time.
        Assert.Equal({"A001 | 113:00 018:30"}, Rows(f))
        Ui(Sub()
               f.sprActing.Sheets(0).ClearSelection()
               f.sprActing.Sheets(0).AddSelection(0, Col(f, "Time3"), 1, 1)
           End Sub)
        ' 시간수정 asks for a time; "1900" becomes 19:00 in the selected slot 3.
        AnswerNext("OK", "1900")
        Ui(Sub() f.시간수정.PerformClick())
        Assert.Equal({"A001 | 113:00 019:00"}, Rows(f))
    End Sub

    <Fact>
    Public Sub PrintTitlesThePageWithTheDayAndTheState()
        Patient()
        Order("A001")
        Dim f = OpenActing()
        Click(f.btnPrint)
        Dim header = Ui(Function() f.sprActing.Sheets(0).PrintInfo.Header)
        Assert.Contains("병동별 Acting", header)
        Assert.Contains("기간 : " & Format(Now, "yyyy년 MM월 dd"), header)
        Assert.Contains("처리여부 : 전체", header)
    End Sub

    <Fact>
    Public Sub NurseAndAllTimeSwitchesShowTheirColumns()
        Patient()
        Order("A002", yongbup:="03", haesu:=1)
        Dim f = OpenActing()
        Dim shown = Function() Ui(Function() String.Join(",", {"T1", "Nurse1", "T2", "T6"}.Where(Function(c) f.sprActing.Sheets(0).Columns(c).Visible)))
        Ui(Sub() f.chkNurseShow.Checked = False)
        Assert.Equal("T1", shown())
        Ui(Sub() f.chkNurseShow.Checked = True)
        Assert.Equal("T1,Nurse1", shown())
        ' With both switches on, slot columns beyond the order's own count are shown as well.
        Ui(Sub() f.chkAllTime.Checked = True)
        Assert.Equal("T1,Nurse1,T2,T6", shown())
    End Sub

    <Fact>
    Public Sub RightClickOnASearchOptionOpensItsMenu()
        Dim f = OpenActing(False)
        Ui(Sub()
               Dim ev As New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)
               ' Both the press and the release are sent, in that order.
               For Each m In {"OnMouseDown", "OnMouseUp"}
                   f.optOk1.GetType().GetMethod(m, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.optOk1, {ev})
               Next
           End Sub)
        ' The menu opens with Tag "처리", the group of the option that was clicked. It is closed
        ' afterwards so it does not stay open during other tests.
        Assert.Equal("처리|True", Ui(Function() $"{f.ctmsSearch.Tag}|{f.ctmsSearch.Visible}"))
        Ui(Sub() f.ctmsSearch.Close())
    End Sub

    <Fact>
    Public Sub SavesAndResetsTheLayoutAndTheDefaultSearchState()
        Dim f = OpenActing(False)
        Try
            Ui(Sub() f.btn화면저장.RaiseClick())
            Assert.NotNull(New Global.lannoLia.My.MySettings().acting_size)
            Ui(Sub() f.btn화면초기화.RaiseClick())
            Assert.Null(New Global.lannoLia.My.MySettings().acting_size)
            Ui(Sub()
                   ' The right click goes through OnMouseClick, which makes optOk2 the option the
                   ' menu acts on.
                   f.optOk2.GetType().GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.optOk2, {New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)})
                   f.ctmsSearch.Close()
                   f.기본항목으로설정.PerformClick()
               End Sub)
            ' Messages are compared after Trim, in the order they were shown.
            Assert.Equal({"화면을 저장하였습니다.", "화면을 초기화하였습니다. 재접속 시 적용됩니다.", "저장되었습니다."}, Messages.Select(Function(m) m.Trim()))
            f = OpenActing(False)
            Assert.True(Ui(Function() f.optOk2.Checked))
        Finally
            ' Acting_SearchGubun is cleared and saved, so other tests open frmActing with the
            ' default search state.
            Dim s As New Global.lannoLia.My.MySettings
            s.Acting_SearchGubun = ""
            s.Save()
        End Try
    End Sub
End Class
