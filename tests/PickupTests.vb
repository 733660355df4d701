' Pickup → frmPickup: a ward's orders of a day or period grouped per order, picking up, cancelling, holding, DC mode, save, print.
Imports cspModCommon
Imports lannoLia

Public Class PickupTests
    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' ymd and ym are taken from today, so orders, visits and the month tables they use follow the
    ''' day the tests run.
    ''' </summary>
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' Set by Patient to the visit just created; Order uses it whenever jr is left at 0.
    ''' </summary>
    Private jrAuto As Long

    Private Sub Patient()
        For Each t In {"jr", "jy"}
            ' When the current month is not 202612, its jr and jy tables are created with the same
            ' structure as the 202612 ones, so the tests can run in any month.
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{ym} LIKE jinryo01.{t}202612")
        Next
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_gubun) VALUES ('01', @p0, '픽업환자', '20260101', '20260101', '1')", chart)
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_startymd, ch_kwamok, ch_gubun) VALUES ('01', @p0, '20260101', '20260101', '01', '0')", chart)
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20260101', '20260101', '1010101')", chart)
        ' Admission (it), ward entry (ich) and room (bsh) rows come first, then today's visit,
        ' whose jr_auto every Order defaults to.
        jrAuto = Visit(ymd)
    End Sub

    Private Function Visit(day As String) As Long
        Sql($"INSERT INTO jinryo01.jr{Left(day, 6)} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', '픽업환자', 'M', '60')", chart, day)
        ' The visit's key is read back as the highest jr_auto of this chart in that month's table.
        Return CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{Left(day, 6)} WHERE jr_chart = @p0", chart))
    End Function

    ' An unprocessed order of a visit; more sets further columns.
    Private Function Order(code As String, Optional hcode As String = "03", Optional more As String = "", Optional day As String = Nothing, Optional jr As Long = 0) As Long
        ' Defaults: today, hcode '03' and the visit from Patient. Each order gets ilto, haesu and
        ' chongto of 3 and the name code & " 약".
        day = If(day, ymd)
        Dim t = "jinryo01.jy" & Left(day, 6)
        Sql($"INSERT INTO {t} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_dup, jy_yscode, jy_myung, jy_hcode, jy_wecode, jy_yongbup, jy_ilto, jy_haesu, jy_chongto, jy_ordernumber) VALUES (@p0, '01', '1', @p1, @p2, '1', '01', 1, @p3, @p4, @p5, 'W', '01', 3, 3, 3, '1')", If(jr = 0, jrAuto, jr), chart, day, code, code & " 약", hcode)
        Dim a = CLng(Scalar($"SELECT MAX(jy_auto) FROM {t} WHERE jy_chart = @p0", chart))
        ' more is spliced in as a raw SET clause and applied only to the row just inserted.
        If more <> "" Then Sql($"UPDATE {t} SET {more} WHERE jy_auto = @p0", a)
        Return a
    End Function

    Private Function OpenPickup() As frmPickup
        Return Open(Of frmPickup)("Pickup", chart)
    End Function

    Private Function Col(f As frmPickup, name As String) As Integer
        Return Ui(Function() f.spr_Pickup.Sheets(0).Columns(name).Index)
    End Function

    ' Each row as "code P" (DCP in DC mode), reduction sub-rows as "┗ 감량 일투".
    Private Function Rows(f As frmPickup) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_Pickup.Sheets(0)
                      Dim t = Function(r As Integer, c As String) sv.Cells(r, sv.Columns(c).Index).Text
                      ' Reduction sub-rows carry '┗' in the code column and are rendered from
                      ' their 감량 and 일투 cells. Other rows render from the P column, or DCP while
                      ' chkDC is checked. Val reads a blank cell as 0.
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) If(t(r, "코드") = "┗", $"┗ {t(r, "감량")} {Val(t(r, "일투"))}",
                                                                                    $"{t(r, "코드")} {Val(sv.Cells(r, sv.Columns(If(f.chkDC.Checked, "DCP", "P")).Index).Value)}")).ToList()
                  End Function)
    End Function

    Private Function Bs(jy As Long) As String
        Return CStr(Scalar($"SELECT jy_bs FROM jinryo01.jy{ym} WHERE jy_auto = @p0", jy))
    End Function

    ' Answers the next MyMsg choice window by pressing the button with that caption.
    Private Sub AnswerNext(button As String)
        ' Must be called before the click that opens the modal window, because that click blocks.
        ' The 50 ms timer keeps ticking inside the modal loop.
        Ui(Sub()
               Dim t As New Timer With {.Interval = 50}
               AddHandler t.Tick, Sub()
                                      ' Each tick looks through the open modal forms for a Button
                                      ' with the caption. It stops the timer first so the button
                                      ' is pressed once, and keeps ticking until such a window
                                      ' appears.
                                      For Each m In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                          Dim b = m.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text = button)
                                          If b Is Nothing Then Continue For
                                          t.Stop()
                                          b.PerformClick()
                                      Next
                                  End Sub
               t.Start()
           End Sub)
    End Sub

    Private Sub SelectRows(f As frmPickup, first As Integer, count As Integer)
        Ui(Sub()
               Dim sv = f.spr_Pickup.Sheets(0)
               sv.ClearSelection()
               sv.SetActiveCell(first, sv.Columns("코드").Index)
               ' Selects count rows across two columns starting at the code column, with the
               ' active cell on the first row, which is what the context menu items act on.
               sv.AddSelection(first, sv.Columns("코드").Index, count, 2)
           End Sub)
    End Sub

    <Fact>
    Public Sub ListsAPeriodsOrdersOnceWithTheirDaysTotalAndReductionRows()
        Dim yesterday = Format(Now.AddDays(-1), "yyyyMMdd")
        ' Yesterday may fall in another month, so its jr and jy tables are created the same way
        ' Patient does for today.
        If Left(yesterday, 6) <> "202612" Then
            For Each t In {"jr", "jy"}
                Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{Left(yesterday, 6)} LIKE jinryo01.{t}202612")
            Next
        End If
        Patient()
        Order("A001")
        Dim jr = Visit(yesterday)
        Dim jy = Order("A001", day:=yesterday, jr:=jr)
        Order("B001", hcode:="04")
        ' A reduction for yesterday's A001 with jyr_oilto 3 and jyr_ilto 1.
        Sql("INSERT INTO jinryo01.jyreduce (jyr_jrauto, jyr_jyauto, jyr_chart, jyr_ymd, jyr_ilto, jyr_oilto) VALUES (@p0, @p1, @p2, @p3, 1, 3)", jr, jy, chart, yesterday)
        Dim f = OpenPickup()
        Ui(Sub() f.dtiSymd.Value = Now.AddDays(-1))
        Click(f.btnSearch)
        ' A001, ordered on both days, is listed once. Under it are two sub-rows, 원처방 with 3 and 감량
        ' with 2, then B001.
        Assert.Equal({"A001 0", "┗ 원처방 3", "┗ 감량 2", "B001 0"}, Rows(f))
        ' The first row shows the period yesterday~today and a total of 6, which matches the two
        ' A001 orders with chongto 3 each.
        Assert.Equal($"{Format(Now.AddDays(-1), "yyyy-MM-dd")}~{Format(Now, "yyyy-MM-dd")}|6|101|픽업환자", Ui(Function()
                                                                                                                   Dim sv = f.spr_Pickup.Sheets(0)
                                                                                                                   Return String.Join("|", {"기간", "총", "병실", "수진자"}.Select(Function(c) sv.Cells(0, sv.Columns(c).Index).Text))
                                                                                                               End Function))
    End Sub

    <Fact>
    Public Sub StateTypeCodeAndAddedOrderFiltersNarrowTheList()
        Patient()
        Order("A001")
        Order("A002", more:="jy_bs = '1'")
        Order("A003", more:="jy_etc15 = '1'")
        Order("B001", hcode:="04")
        Order("C001", more:="jy_dc = '1'")
        Dim f = OpenPickup()
        ' Each setup builds on the state the previous ones left, so from the third check on,
        ' optOk0 stays checked.
        Dim codes = Function(setup As Action) As String
                        Ui(setup)
                        Click(f.btnSearch)
                        Return String.Join(",", Rows(f).Select(Function(r) r.Split(" "c)(0)))
                    End Function
        ' By default A002 (jy_bs '1') and C001 (jy_dc '1') are left out. The default list is the
        ' unprocessed orders that were not stopped.
        Assert.Equal("A001,A003,B001", codes(Sub() Return))
        ' optOk1 lists only the processed order, and optOk0 lists every order that was not
        ' stopped, whatever its state.
        Assert.Equal("A002", codes(Sub() f.optOk1.Checked = True))
        Assert.Equal("A001,A002,A003,B001", codes(Sub() f.optOk0.Checked = True))
        ' chkType2 keeps only the hcode '04' order.
        Assert.Equal("B001", codes(Sub() f.chkType2.Checked = True))
        Assert.Equal("A002", codes(Sub()
                                       f.chkType2.Checked = False
                                       ' The code filter takes the combo text as code, two spaces,
                                       ' then name, as the code list builds its items.
                                       f.cmbYsCode.Text = "A002  A002 약"
                                   End Sub))
        ' chkOrder drops A003, the order with jy_etc15 '1', and chkOnlyAddOrder then lists only
        ' that order.
        Assert.Equal("A001,A002,B001", codes(Sub()
                                                 f.cmbYsCode.Text = ""
                                                 f.chkOrder.Checked = True
                                             End Sub))
        Assert.Equal("A003", codes(Sub() f.chkOnlyAddOrder.Checked = True))
    End Sub

    <Fact>
    Public Sub MenuPicksUpCancelsAndHoldsTheSelectedRowsAndTheHeaderTogglesTheColumn()
        Patient()
        Order("A001")
        Order("A002")
        Order("A003")
        Dim f = OpenPickup()
        SelectRows(f, 0, 2)
        ' Pick-up sets P to 1 on both selected rows. Hold then sets row 1 to 2, replacing its 1.
        Ui(Sub() f.픽업.PerformClick())
        SelectRows(f, 1, 1)
        Ui(Sub() f.Hold.PerformClick())
        Assert.Equal({"A001 1", "A002 2", "A003 0"}, Rows(f))
        SelectRows(f, 0, 1)
        Ui(Sub() f.픽업취소.PerformClick())
        Assert.Equal({"A001 0", "A002 2", "A003 0"}, Rows(f))
        ' The first header click sets every row to 1, the held row included, and the second sets
        ' them all to 0.
        ClickCell(f.spr_Pickup, 0, Col(f, "P"), header:=True)
        Assert.Equal({"A001 1", "A002 1", "A003 1"}, Rows(f))
        ClickCell(f.spr_Pickup, 0, Col(f, "P"), header:=True)
        Assert.Equal({"A001 0", "A002 0", "A003 0"}, Rows(f))
    End Sub

    <Fact>
    Public Sub HeldRowsAreSavedAsHeld()
        Patient()
        Dim a = Order("A001")
        Dim b = Order("A002")
        Dim f = OpenPickup()
        SelectRows(f, 0, 1)
        Ui(Sub() f.Hold.PerformClick())
        SelectRows(f, 1, 1)
        Ui(Sub() f.픽업.PerformClick())
        Click(f.btnSave)
        ' The held row is saved with jy_bs '2' and the picked-up row with '1'.
        Assert.Equal("2|1", Bs(a) & "|" & Bs(b))
    End Sub

    <Fact>
    Public Sub HeaderChoicesSelectAllCancelOnlyUnprocessedOrCancelAll()
        Patient()
        Order("A001", more:="jy_bs = '2'")
        Order("A002")
        Dim f = OpenPickup()
        Ui(Sub() f.optOk0.Checked = True)
        Click(f.btnSearch)
        Dim choose = Sub(button As String)
                         AnswerNext(button)
                         ' Right-clicking the P header opens a choice window, so AnswerNext has to
                         ' be armed first.
                         ClickCell(f.spr_Pickup, 0, Col(f, "P"), MouseButtons.Right, header:=True)
                     End Sub
        choose("전체선택")
        ' Select-all leaves the stored '2' of A001 as is and sets A002 to 1. Unprocessed-cancel
        ' then clears only A002, and cancel-all clears both.
        Assert.Equal({"A001 2", "A002 1"}, Rows(f))
        choose("미처리취소")
        Assert.Equal({"A001 2", "A002 0"}, Rows(f))
        choose("전체취소")
        Assert.Equal({"A001 0", "A002 0"}, Rows(f))
    End Sub

    <Fact>
    Public Sub DialysisOrdersKeepTheirStateWhileDialysisOrdersAreOn()
        Patient()
        Order("A001")
        Order("D001", more:="jy_jgubun = 'di'")
        Dim old = modCommon.BaseListR.투석실.투석오더사용여부
        ' Turns on the global dialysis-order setting; Finally restores the old value so the other
        ' tests are unaffected.
        modCommon.BaseListR.투석실.투석오더사용여부 = True
        Try
            Dim f = OpenPickup()
            ' With the setting on, the default search leaves the dialysis order (jy_jgubun 'di')
            ' out. Search type 0 brings it in.
            Assert.Equal({"A001 0"}, Rows(f))
            Ui(Sub() f.cmbSearchGubun.SelectedIndex = 0)
            Click(f.btnSearch)
            ClickCell(f.spr_Pickup, 1, Col(f, "P"))
            SelectRows(f, 0, 2)
            Ui(Sub() f.Hold.PerformClick())
            ' The click on D001's P cell, the Hold and the header toggle all leave D001 at 0,
            ' while A001 goes 2 and then 1.
            Assert.Equal({"A001 2", "D001 0"}, Rows(f))
            ClickCell(f.spr_Pickup, 0, Col(f, "P"), header:=True)
            Assert.Equal({"A001 1", "D001 0"}, Rows(f))
        Finally
            modCommon.BaseListR.투석실.투석오더사용여부 = old
        End Try
    End Sub

    <Fact>
    Public Sub SavesThePickupToJyAndTheVisitAndReloads()
        Patient()
        Dim a = Order("A001")
        Dim b = Order("A002")
        Dim f = OpenPickup()
        ClickCell(f.spr_Pickup, 0, Col(f, "P"))
        Click(f.btnSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장을 완료"))
        Assert.Equal("1|0", Bs(a) & "|" & Bs(b))
        ' Saving writes jy_bs '1', jy_etc5 starting with the user ID and a tab, and jr_etc3 '1' on
        ' the visit. The untouched order keeps '0'.
        Assert.StartsWith(CurrentUser.ID & vbTab, CStr(Scalar($"SELECT jy_etc5 FROM jinryo01.jy{ym} WHERE jy_auto = @p0", a)))
        Assert.Equal("1", Scalar($"SELECT jr_etc3 FROM jinryo01.jr{ym} WHERE jr_auto = @p0", jrAuto))
        ' After the save the list reloads, and the saved order drops out of the unprocessed view.
        Assert.Equal({"A002 0"}, Rows(f))
    End Sub

    <Fact>
    Public Sub DcModeListsStoppedOrdersAndSavesTheirDcPickup()
        Patient()
        Order("A001")
        Dim dc = Order("C001", more:="jy_dc = '1', jy_bs = '1', jy_dcuser = 'DOC', jy_dcdate = '20261201093000'")
        Order("C002", more:="jy_dc = '1', jy_bs = '0'")
        Dim f = OpenPickup()
        Ui(Sub() f.chkDC.Checked = True)
        Pump(100)
        ' DC mode lists only C001, the stopped order with jy_bs '1'. C002, stopped but with jy_bs
        ' '0', and A001, not stopped, stay out.
        Assert.Equal({"C001 0"}, Rows(f))
        ' jy_dcuser and jy_dcdate fill the receiver and time columns, with '20261201093000' shown
        ' as 2026-12-01 09:30:00.
        Assert.Equal("DOC|2026-12-01 09:30:00", Ui(Function()
                                                        Dim sv = f.spr_Pickup.Sheets(0)
                                                        Return sv.Cells(0, sv.Columns("접수자").Index).Text & "|" & sv.Cells(0, sv.Columns("접수일시").Index).Text
                                                    End Function))
        SelectRows(f, 0, 1)
        Ui(Sub() f.선택ToolStripMenuItem.PerformClick())
        Assert.Equal({"C001 1"}, Rows(f))
        Click(f.btnSave)
        ' The DC pickup is saved as jy_bs '1' and jy_etc11 '1'.
        Assert.Equal("1|1", Scalar($"SELECT CONCAT_WS('|', jy_bs, jy_etc11) FROM jinryo01.jy{ym} WHERE jy_auto = @p0", dc))
        Ui(Sub() f.optOk1.Checked = True)
        Click(f.btnSearch)
        Assert.Equal({"C001 1"}, Rows(f))
        Ui(Sub() f.전체선택취소ToolStripMenuItem.PerformClick())
        ' After two presses of the menu item the row reads 0.
        Ui(Sub() f.전체선택취소ToolStripMenuItem.PerformClick())
        Assert.Equal({"C001 0"}, Rows(f))
    End Sub

    <Fact>
    Public Sub SearchSaveAndPrintAreRefusedWithoutTheirRights()
        Patient()
        Dim a = Order("A001")
        Dim f = OpenPickup()
        ClickCell(f.spr_Pickup, 0, Col(f, "P"))
        Ui(Sub()
               ' Rights are cleared on the form's own user object. The P click is already done, so
               ' the refused save is the only thing between it and jy_bs.
               f.CurrentUser.aInsert = "0"
               f.CurrentUser.aPrint = "0"
           End Sub)
        Click(f.btnSave)
        Click(f.btnPrint)
        Ui(Sub() f.CurrentUser.aSelect = "0")
        Click(f.btnSearch)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Contains(Messages, Function(m) m.Contains("`인쇄`권한이 없습니다"))
        Assert.Contains(Messages, Function(m) m.Contains("`조회`권한이 없습니다"))
        ' jy_bs still reads as inserted, and the refused search leaves the list empty.
        Assert.Equal("", Bs(a))
        Assert.Empty(Rows(f))
    End Sub

    <Fact>
    Public Sub PrintTitlesThePageWithThePeriodAndTheState()
        Patient()
        Order("A001")
        Dim f = OpenPickup()
        Click(f.btnPrint)
        ' Printing sets the sheet's PrintInfo.Header. The test reads that header instead of any
        ' printed output.
        Dim header = Ui(Function() f.spr_Pickup.Sheets(0).PrintInfo.Header)
        Assert.Contains("병동별 PICKUP", header)
        ' A fresh window's period is today to today, written with Korean year, month and day
        ' units. The state shown is the unprocessed default.
        Assert.Contains("기간 : " & Format(Now, "yyyy년 MM월 dd일~yyyy년 MM월 dd일"), header)
        Assert.Contains("처리여부 : 미처리", header)
    End Sub

    <Fact>
    Public Sub CodeListHoldsThePeriodsOrderedCodesOfTheChosenTypes()
        ' Codes end with the chart's last six characters, so the item filter below keeps only this
        ' test's codes.
        Dim a = "PA" & Right(chart, 6), b = "PB" & Right(chart, 6), c = "PC" & Right(chart, 6)
        Patient()
        Order(a)
        Order(b, hcode:="04")
        Order(c, more:="jy_dc = '1'")
        Dim f = OpenPickup()
        Dim items = Function() Ui(Function()
                                      ' OnEnter is invoked through reflection because that is when
                                      ' the combo fills its items.
                                      f.cmbYsCode.GetType().GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmbYsCode, {EventArgs.Empty})
                                      Return f.cmbYsCode.Items.Cast(Of Object)().Select(Function(i) i.ToString()).Where(Function(i) i.EndsWith(Right(chart, 6) & " 약")).ToList()
                                  End Function)
        ' The stopped order's code c is not offered. Items read code, two spaces, name, and
        ' chkType2 narrows them to the hcode '04' code.
        Assert.Equal({a & "  " & a & " 약", b & "  " & b & " 약"}, items())
        Ui(Sub() f.chkType2.Checked = True)
        Assert.Equal({b & "  " & b & " 약"}, items())
    End Sub

    <Fact>
    Public Sub SavesAndResetsTheLayout()
        Dim f = OpenPickup()
        Ui(Sub() f.btn화면저장.RaiseClick())
        ' A new MySettings instance reads back the stored pickup_size, so the layout was saved.
        Assert.NotNull(New Global.lannoLia.My.MySettings().pickup_size)
        Ui(Sub() f.btn화면초기화.RaiseClick())
        Assert.Null(New Global.lannoLia.My.MySettings().pickup_size)
        ' Messages must hold exactly these two texts, in this order, once trimmed.
        Assert.Equal({"화면을 저장하였습니다.", "화면을 초기화하였습니다. 재접속 시 적용됩니다."}, Messages.Select(Function(m) m.Trim()))
    End Sub
End Class
