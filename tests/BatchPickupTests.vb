' BatchPickup → frmBatchPickup: a ward's pickup items over a period (test.pu/pul scratch tables), bulk pickup, D/C class, save.
Imports cspModCommon
Imports lannoLia

Public Class BatchPickupTests
    ' Charts here are digits (the chart box keeps only digits) of up to 8 characters (the scratch tables).
    Private ReadOnly chart As String = "9" & Right(NewChart(), 7)
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    ''' <summary>
    ''' Tables named with ym are per month, and Patient creates this month's copies from the 202612
    ''' ones when they are missing.
    ''' </summary>
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' Patient sets jrAuto, and Order attaches new orders to that visit unless jr is given.
    ''' </summary>
    Private jrAuto As Long

    Private Sub Patient()
        For Each t In {"jr", "jy"}
            ' In 202612 the template is itself the table, so nothing is created; IF NOT EXISTS
            ' makes the copy harmless when it already exists.
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{ym} LIKE jinryo01.{t}202612")
        Next
        If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS cs2002.ch{ym} LIKE cs2002.ch202612")
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_gubun, it_bscode) VALUES ('01', @p0, '일괄환자', '20260101', '20260101', '1', '1010101')", chart)
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_startymd, ch_kwamok, ch_gubun) VALUES ('01', @p0, '20260101', '20260101', '01', '0')", chart)
        jrAuto = Visit(ymd)
    End Sub

    Private Function Visit(day As String) As Long
        Sql($"INSERT INTO jinryo01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', '일괄환자', 'F', '70')", chart, day)
        ' MAX(jr_auto) for the chart is the visit just inserted.
        Return CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{ym} WHERE jr_chart = @p0", chart))
    End Function

    Private Function Order(code As String, Optional hcode As String = "03", Optional more As String = "", Optional day As String = Nothing, Optional jr As Long = 0) As Long
        ' Each order has jy_ilto 1, jy_haesu 3 and jy_chongto 3, so one order adds 3 to a total;
        ' day defaults to today and jr to the patient's visit.
        Sql($"INSERT INTO jinryo01.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_dup, jy_yscode, jy_myung, jy_hcode, jy_wecode, jy_yongbup, jy_ilto, jy_haesu, jy_chongto, jy_orderday) VALUES (@p0, '01', '1', @p1, @p2, '1', '01', 1, @p3, @p4, @p5, 'W', '01', 1, 3, 3, @p2)", If(jr = 0, jrAuto, jr), chart, If(day, ymd), code, code & " 약", hcode)
        Dim a = CLng(Scalar($"SELECT MAX(jy_auto) FROM jinryo01.jy{ym} WHERE jy_chart = @p0", chart))
        ' more is a raw SET clause applied to the new row, e.g. "jy_dc = '1'", and puts an order
        ' into a state the insert does not set.
        If more <> "" Then Sql($"UPDATE jinryo01.jy{ym} SET {more} WHERE jy_auto = @p0", a)
        Return a
    End Function

    Private Function OpenPickup() As frmBatchPickup
        Return Open(Of frmBatchPickup)("BatchPickup", chart)
    End Function

    ' Each row as "code P" (with the D/C class when it has one).
    Private Function Rows(f As frmBatchPickup) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_Pickup.Sheets(0)
                      Dim t = Function(r As Integer, c As String) sv.Cells(r, sv.Columns(c).Index).Text
                      ' Val turns an empty P cell into 0, and Trim drops the trailing space when
                      ' D/C is empty, so a fresh row reads "A001 0".
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) Trim($"{t(r, "코드")} {Val(sv.Cells(r, sv.Columns("P").Index).Value)} {t(r, "D/C")}")).ToList()
                  End Function)
    End Function

    Private Function Search(f As frmBatchPickup, Optional setup As Action = Nothing) As String
        If setup IsNot Nothing Then Ui(setup)
        Click(f.btn_mSearch)
        ' Only the code, the text before the first space, is kept, giving e.g. "A002,B001".
        Return String.Join(",", Rows(f).Select(Function(r) r.Split(" "c)(0)))
    End Function

    Private Function Jy(jyAuto As Long, cols As String) As String
        ' CONCAT_WS skips NULL columns, so an unset value reads as "".
        Return CStr(Scalar($"SELECT CONCAT_WS('|', {cols}) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jyAuto))
    End Function

    <Fact>
    Public Sub ListsTheChartsItemsOfThePeriodOnceWithTheirTotal()
        Dim yesterday = Now.AddDays(-1)
        ' The orders live in this month's table, so when yesterday falls in the previous month
        ' both visits are made today instead.
        If Format(yesterday, "yyyyMM") <> ym Then yesterday = Now
        Patient()
        Order("A001")
        ' The second A001 order gets its own visit on that day.
        Order("A001", day:=Format(yesterday, "yyyyMMdd"), jr:=Visit(Format(yesterday, "yyyyMMdd")))
        Order("B001", hcode:="04")
        Dim f = OpenPickup()
        Ui(Sub() f.dt_sYmd.Value = yesterday)
        Click(f.btn_mSearch)
        ' A001 is ordered twice but listed once, and B001 with hcode "04" still shows under the
        ' default type choice.
        Assert.Equal({"A001 0", "B001 0"}, Rows(f))
        ' The expected total is 6 when the two A001 orders, 3 each, fall on separate days, and 3
        ' when both are today.
        Assert.Equal($"101|일괄환자|{If(yesterday.Date = Now.Date, 3, 6)}|{Format(yesterday, "yyyy-MM-dd")}", Ui(Function()
                                                                                                                 Dim sv = f.spr_Pickup.Sheets(0)
                                                                                                                 Return String.Join("|", {"병실", "수진자", "총", "시작일자"}.Select(Function(c) sv.Cells(0, sv.Columns(c).Index).Text))
                                                                                                             End Function))
    End Sub

    <Fact>
    Public Sub StateTypeAndDcListFiltersNarrowTheList()
        Patient()
        Order("A001", more:="jy_bs = '1'")
        Order("A002")
        Order("B001", hcode:="04")
        Order("C001", more:="jy_dc = '1'")
        Sql($"UPDATE jinryo01.jr{ym} SET jr_etc3 = '1' WHERE jr_auto = @p0", jrAuto)
        Dim f = OpenPickup()
        ' The default search leaves out A001, already picked up through jy_bs '1', and C001, a D/C
        ' order.
        Assert.Equal("A002,B001", Search(f))
        ' rb_handling1 shows only the picked-up order and rb_handling0 shows both states; each
        ' setup builds on the earlier ones because the form is not reset between searches.
        Assert.Equal("A001", Search(f, Sub() f.rb_handling1.Checked = True))
        Assert.Equal("A001,A002,B001", Search(f, Sub() f.rb_handling0.Checked = True))
        ' Turning chk_Type0 off and chk_Type2 on leaves only the order with hcode "04".
        Assert.Equal("B001", Search(f, Sub()
                                           f.chk_Type0.Checked = False
                                           f.chk_Type2.Checked = True
                                       End Sub))
        Assert.Equal("C001", Search(f, Sub()
                                           f.chk_Type0.Checked = True
                                           f.rb_handling0.Checked = True
                                           ' With chk_DClist on, only the D/C order is listed.
                                           f.chk_DClist.Checked = True
                                       End Sub))
    End Sub

    <Fact>
    Public Sub SearchIsRefusedWithoutTypeChartRightOrWithAReversedPeriod()
        Patient()
        Order("A001")
        Dim f = OpenPickup()
        ' Each search triggers one refusal, since each setup repairs the previous problem before
        ' making the next.
        Search(f, Sub() f.chk_Type0.Checked = False)
        Search(f, Sub()
                      f.chk_Type0.Checked = True
                      f.txt_chart.Text = ""
                  End Sub)
        Search(f, Sub()
                      f.txt_chart.Text = chart
                      ' A start date of tomorrow lies after the end date.
                      f.dt_sYmd.Value = Now.AddDays(1)
                  End Sub)
        Search(f, Sub()
                      f.dt_sYmd.Value = Now
                      f.mUsrR.aSelect = "0"
                  End Sub)
        Assert.Equal({"자료구분을 선택하세요", "차트번호를 입력하세요", "시작일자가 종료일자보다 더 큽니다", "`조회`권한이 없습니다"},
                     Messages.Select(Function(m) {"자료구분을 선택하세요", "차트번호를 입력하세요", "시작일자가 종료일자보다 더 큽니다", "`조회`권한이 없습니다"}.First(Function(k) m.Contains(k))))
    End Sub

    <Fact>
    Public Sub MenuSetsTheSelectedRowsAndTheHeaderTogglesAll()
        Patient()
        Order("A001")
        Order("A002")
        Order("A003")
        Dim f = OpenPickup()
        ' pick selects count rows from first, over two columns starting at 코드, and then runs the
        ' menu item on them.
        Dim pick = Sub(first As Integer, count As Integer, item As DevComponents.DotNetBar.ButtonItem)
                       Ui(Sub()
                              Dim sv = f.spr_Pickup.Sheets(0)
                              sv.ClearSelection()
                              sv.AddSelection(first, sv.Columns("코드").Index, count, 2)
                              item.RaiseClick()
                          End Sub)
                   End Sub
        pick(0, 2, f.btnPickup1)
        pick(1, 1, f.btnPickup2)
        ' btnPickup1 set rows 0 and 1 to 1, then btnPickup2 set row 1 to 2; row 2 was never
        ' selected.
        Assert.Equal({"A001 1", "A002 2", "A003 0"}, Rows(f))
        pick(0, 1, f.btnPickup0)
        Assert.Equal({"A001 0", "A002 2", "A003 0"}, Rows(f))
        Dim p = Ui(Function() f.spr_Pickup.Sheets(0).Columns("P").Index)
        ClickCell(f.spr_Pickup, 0, p, header:=True)
        ' The first header click on P sets every row to 1, and the next sets them all to 0.
        Assert.Equal({"A001 1", "A002 1", "A003 1"}, Rows(f))
        ClickCell(f.spr_Pickup, 0, p, header:=True)
        Assert.Equal({"A001 0", "A002 0", "A003 0"}, Rows(f))
    End Sub

    <Fact>
    Public Sub SavesThePickupToJyChJrAndTheGroup()
        Patient()
        Dim a = Order("A001")
        Dim b = Order("A002")
        ' One gd01 row is shared by both rows written below, each linked to its order through
        ' ch_jyauto.
        Sql("INSERT INTO cs2002.gd01 (gd_saup, gd_chart, gd_ymd) VALUES ('01', @p0, @p1)", chart, ymd)
        Dim gd = CLng(Scalar("SELECT MAX(gd_auto) FROM cs2002.gd01 WHERE gd_chart = @p0", chart))
        For Each j In {a, b}
            Sql($"INSERT INTO cs2002.ch{ym} (ch_jrauto, ch_jyauto, ch_saup, ch_weibgu, ch_gubun, ch_chart, ch_ymd, ch_gdauto) VALUES (@p0, @p1, '01', '1', '01', @p2, @p3, @p4)", jrAuto, j, chart, ymd, gd)
        Next
        Dim f = OpenPickup()
        ' Clicking the P cell of row 0 marks only A001, the first order.
        ClickCell(f.spr_Pickup, 0, Ui(Function() f.spr_Pickup.Sheets(0).Columns("P").Index))
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장을 완료"))
        Assert.StartsWith("1|1|" & CurrentUser.ID & vbTab, Jy(a, "jy_bs, jy_dilto, jy_etc5"))
        ' B001 reads "0" rather than the unset "", so the save also wrote to the order that was
        ' not picked up.
        Assert.Equal("0", Jy(b, "jy_bs"))
        ' Ordered by ch_jyauto, the rows read 1 for A001 and 0 for B001.
        Assert.Equal("1,0", Scalar($"SELECT GROUP_CONCAT(TRIM(ch_etc3) ORDER BY ch_jyauto) FROM cs2002.ch{ym} WHERE ch_chart = @p0", chart))
        ' Picked up in part (jr_etc3 1), given none yet (jr_etc4 0).
        Assert.StartsWith("1|0|" & CurrentUser.ID & vbTab, CStr(Scalar($"SELECT CONCAT_WS('|', jr_etc3, jr_etc4, jr_etc5) FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto)))
        ' The shared group row is marked as well.
        Assert.Equal("1", Scalar("SELECT gd_etc1 FROM cs2002.gd01 WHERE gd_auto = @p0", gd))
    End Sub

    <Fact>
    Public Sub DcClassIsSetForAllRowsAndSavedAsTheDcPickup()
        Patient()
        Dim c = Order("C001", more:="jy_dc = '1'")
        Dim f = OpenPickup()
        Ui(Sub() f.chk_DClist.Checked = True)
        Pump(100)
        ' btnDc1 gives every row the D/C class "1 DC처방" without any selection.
        Ui(Sub() f.btnDc1.RaiseClick())
        Assert.Equal({"C001 0 1 DC처방"}, Rows(f))
        Click(f.btn_mSave)
        ' Saving a D/C row writes 1 to both jy_bs and jy_etc11.
        Assert.Equal("1|1", Jy(c, "jy_bs, jy_etc11"))
    End Sub

    <Fact>
    Public Sub SaveAndPrintAreRefusedWithoutTheirRights()
        Patient()
        Dim a = Order("A001")
        Dim f = OpenPickup()
        ClickCell(f.spr_Pickup, 0, Ui(Function() f.spr_Pickup.Sheets(0).Columns("P").Index))
        Ui(Sub()
               f.mUsrR.aInsert = "0"
               f.mUsrR.aPrint = "0"
           End Sub)
        Click(f.btn_mSave)
        Click(f.btn_mPrint)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Contains(Messages, Function(m) m.Contains("`인쇄`권한이 없습니다"))
        ' Both refusals leave A001 untouched, so jy_bs stays unset and reads "".
        Assert.Equal("", Jy(a, "jy_bs"))
    End Sub

    <Fact>
    Public Sub EnterInTheChartBoxShowsTheNameAndDayButtonsSetTheEndDate()
        ' Only wj holds this chart, so the name can only come from the lookup that Enter triggers.
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname) VALUES (@p0, '조회환자')", chart)
        Dim f = OpenPickup()
        Ui(Sub()
               f.txt_suName.Text = ""
               f.txt_chart.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txt_chart, {New KeyEventArgs(Keys.Enter)})
           End Sub)
        Assert.Equal("조회환자", Ui(Function() f.txt_suName.Text))
        ' Each call resets the start to 2026-01-31 before pressing a button, so every result is
        ' measured from the same date.
        Dim endAfter = Function(b As Control) As Date
                           Ui(Sub() f.dt_sYmd.Value = New Date(2026, 1, 31))
                           Click(b)
                           Return Ui(Function() f.dt_eYmd.Value.Date)
                       End Function
        Assert.Equal(New Date(2026, 1, 31), endAfter(f.btn1Day))
        Assert.Equal(New Date(2026, 2, 7), endAfter(f.btn7Day))
        ' One day keeps the end equal to the start, seven days gives 2026-02-07, and one month
        ' gives 2026-02-28, the last day of February, since it has no 31st.
        Assert.Equal(New Date(2026, 2, 28), endAfter(f.btn1Month))
    End Sub

    <Fact>
    Public Sub PrintsTheListOnThePrinterChosen()
        Patient()
        Order("A001")
        Dim f = OpenPickup()
        Click(f.btn_mSearch)
        Dim pdf = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the PDF folder are remembered so that only a file made by this print
        ' counts.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(pdf))
        ' Printing runs on a task because it opens a modal printer dialog and does not return
        ' until that closes.
        Dim printing = Threading.Tasks.Task.Run(Sub() Click(f.btn_mPrint))
        Dim dlg As Form = Nothing
        For i = 1 To 100
            ' The printer dialog is found as a modal form with an AcceptButton that is not a
            ' message box; the loop also stops if printing ends without one, which the assertion
            ' then reports.
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso d.AcceptButton IsNot Nothing AndAlso Not d.GetType().FullName.Contains("MessageBox")))
            If dlg IsNot Nothing OrElse printing.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        Ui(Sub() dlg.AcceptButton.PerformClick())
        Assert.True(printing.Wait(30000))
        Dim waited = 0
        ' The PDF can appear after the print call returns, so the folder is polled every 500 ms
        ' for up to 20 seconds.
        Do While Not IO.Directory.GetFiles(pdf, "*.pdf").Any(Function(x) Not before.Contains(x)) AndAlso waited < 20000
            Threading.Thread.Sleep(500) : waited += 500
        Loop
        Assert.True(IO.Directory.GetFiles(pdf, "*.pdf").Any(Function(x) Not before.Contains(x)), "no PDF came out")
    End Sub
End Class
