' MixPrint → frmMixPrint: one day's orders per tab (수액, 투약, 주사, 약카드; 한방 첩약; 약국 표지), their labels and drug cards printed to
' the PDF printer with the printed state kept (printstatus, jy_etc29), reprinting, patient lookup, tick all.
Imports System.IO
Imports System.Threading
Imports cspModCommon
Imports lannoLia

Public Class MixPrintTests
    Implements IDisposable

    ' ListLoad filters by chart only when the chart is a number.
    Private ReadOnly chart As String = "5" & (DateTime.Now.Ticks Mod 10000000).ToString("0000000")
    ''' <summary>
    ''' The patient name is 라 plus the chart from its fourth character on.
    ''' </summary>
    Private ReadOnly suname As String = "라" & chart.Substring(3)
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    ''' <summary>
    ''' Order tables are named by month, so this month's jr/jy tables hold the test's visit and
    ''' orders.
    ''' </summary>
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' WSREC as it was before the constructor changed Setup225; Dispose puts it back, undoing every
    ''' WSREC change a test makes.
    ''' </summary>
    Private ReadOnly old As cspVarSetup.clsVarSetup.SuRec
    Private ReadOnly pdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
    ''' <summary>
    ''' jr_auto of today's visit; every order is linked to it through jy_jrauto.
    ''' </summary>
    Private jrAuto As Long

    Public Sub New()
        For Each t In {"jr", "jy"}
            ' For months other than 202612, the month tables are created with the 202612 tables'
            ' layout.
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{ym} LIKE jinryo01.{t}202612")
        Next
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun) VALUES ('01', @p0, @p1, '20260101', '20260101', '101010201', '1')", chart, suname)
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_kwamok, ch_gubun, ch_jabo) VALUES ('01', @p0, '20260101', '01', '0', '1')", chart)
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode, bsh_jinchal) VALUES (@p0, '20260101', '20260101', '101010201', '01')", chart)
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_sex) VALUES (@p0, @p1, 'M')", chart, suname)
        Sql($"INSERT INTO jinryo01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', @p2, 'M', '70')", chart, ymd, suname)
        jrAuto = CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{ym} WHERE jr_chart = @p0", chart))
        old = modCommon.WSREC
        ' Setup225 must be Y for barcode printing; the refusal test switches it to N to see the
        ' print refused.
        modCommon.WSREC.Setup225 = "Y"
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        modCommon.WSREC = old
        ' Also closes every screen a test opened.
        CloseAll()
    End Sub

    ''' <summary>
    ''' Adds one order for today with jy_orderchongto 3 and returns its jy_auto. The tests pair
    ''' hcode/mcode 04/30 with fluids, 04/50 with mixes, 03/10 with oral drugs and 04/10 with
    ''' injections.
    ''' </summary>
    Private Function Order(code As String, hcode As String, mcode As String, yongbup As String, ilto As Double, haesu As Integer, Optional orderday As String = "") As Long
        Sql($"INSERT INTO jinryo01.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_orderday, jy_yuhyung, jy_jinchal, jy_yscode, jy_myung, jy_hcode, jy_mcode, jy_yongbup, jy_ilto, jy_haesu, jy_orderchongto, jy_dc) VALUES (@p0, '01', '1', @p1, @p2, @p3, '1', '01', @p4, @p5, @p6, @p7, @p8, @p9, @p10, 3, '0')",
            jrAuto, chart, ymd, orderday, code, code & "명", hcode, mcode, yongbup, ilto, haesu)
        Return CLng(Scalar($"SELECT MAX(jy_auto) FROM jinryo01.jy{ym} WHERE jy_chart = @p0", chart))
    End Function

    Private Function OpenMix(Optional tab As Integer = 0) As frmMixPrint
        Dim f = Open(Of frmMixPrint)("MixPrint", chart)
        ' The list is loaded for the opening tab, so another tab is selected and searched again.
        If tab <> 0 Then
            Ui(Sub() f.stabList.SelectedTabIndex = tab)
            Click(f.btnSearch)
        End If
        Return f
    End Function

    ' The active sheet's rows as the texts of the given columns joined by "|".
    Private Function Rows(f As frmMixPrint, ParamArray cols As String()) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.sprList.ActiveSheet
                      ' "C" reads column 0's value, the tick box, as "True"/"False". Other names
                      ' read the named column's display text.
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) String.Join("|", cols.Select(Function(c) If(c = "C", CStr(sv.Cells(r, 0).Value), sv.Cells(r, sv.Columns(c).Index).Text)))).ToList()
                  End Function)
    End Function

    Private Function Printed(ParamArray autos As Long()) As String
        ' Each record becomes 1 if its prs_jyauto is the first auto given and 0 otherwise,
        ' followed by prs_chk, prs_bucode and prs_inuser run together, in jy_auto order and joined
        ' by "|". & "" turns a NULL result, when nothing was recorded, into "".
        Return Scalar($"SELECT GROUP_CONCAT(CONCAT(prs_jyauto = {autos(0)}, prs_chk, prs_bucode, prs_inuser) ORDER BY prs_jyauto SEPARATOR '|') FROM cs2002.printstatus WHERE prs_ymd = @p0 AND prs_jyauto IN ({String.Join(",", autos)})", ymd) & ""
    End Function

    ' Runs a print and returns how many new PDF files the PDF printer wrote for it.
    Private Function NewPdfs(print As Action, Optional expected As Integer = 1) As Integer
        Dim before = Directory.GetFiles(pdfDir, "*.pdf").ToList()
        print()
        Dim n = 0
        ' Polls up to 75 times at 200 ms, about 15 seconds, and returns the count reached even if
        ' it is below expected.
        For i = 1 To 75
            n = Directory.GetFiles(pdfDir, "*.pdf").Count(Function(p) Not before.Contains(p))
            If n >= expected Then Exit For
            Thread.Sleep(200)
        Next
        Return n
    End Function

    <Fact>
    Public Sub ListsTheDaysFluidsWithTheirMixesUnderThem()
        Dim fl = Order("F001", "04", "30", "A1", 1, 1)
        Dim mx = Order("M001", "04", "50", "A1", 0.5, 1)
        Order("D001", "03", "10", "01", 1, 3)
        Dim f = OpenMix()
        ' The fluid row is ticked and carries the patient columns; its mix follows on a row of its
        ' own with an ilto of 0.50. The oral order is not listed on this tab.
        Assert.Equal({$"True|0102호|{chart}|{suname}|M/70|F001|F001명|1|1|||{fl}", $"|||||||||M001|0.50|{mx}"},
                     Rows(f, "C", "병실", "차트번호", "수진자", "성나이", "수액코드", "수액명칭", "수액일투", "수액D", "Mix코드", "Mix일투", "jyAuto"))
    End Sub

    <Fact>
    Public Sub ListsOralDrugsWithUsageAndDoseTimesOnTheDrugTab()
        Order("F001", "04", "30", "A1", 1, 1)
        Dim d = Order("D001", "03", "10", "01", 1, 3)
        Dim f = OpenMix(1)
        ' Rows are trimmed at the end before comparing; usage 01 is expected to read "1일 3회 매식후
        ' 30분" with dose times 8A1P6P.
        Assert.Equal({$"{chart}|D001|1.00|3|1일 3회 매식후 30분|{d}|8A1P6P"}, Rows(f, "차트번호", "투약코드", "투약일투", "투약D", "용법명칭", "jyAuto", "용법시간").Select(Function(r) r.TrimEnd()))
    End Sub

    <Fact>
    Public Sub ListsEachInjectionDoseAsItsOwnLabelRowWithItsTime()
        Dim j = Order("J001", "04", "10", "", 1, 2)
        ' Turns on the dose times in the 주사시간 column; Dispose restores WSREC afterwards.
        modCommon.WSREC.DisplayBarcodeTime = True
        Dim f = OpenMix(2)
        ' JusamixRead adds a row under a dose for each injection of the order (the dose's own included).
        Assert.Equal({$"{chart}|J001|0.5|1|08:00|{j}", $"|J001|1.00|2||{j}", $"|J001|0.5|2|20:00|{j}", $"|J001|1.00|2||{j}"}, Rows(f, "차트번호", "주사코드", "주사일투", "주사D", "주사시간", "jyAuto"))
    End Sub

    <Fact>
    Public Sub PrintsTheCheckedFluidLabelsRecordsThemAndSkipsThemUntilReprinted()
        Dim fl = Order("F001", "04", "30", "A1", 1, 1)
        Dim mx = Order("M001", "04", "50", "A1", 0.5, 1)
        Dim f = OpenMix()
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode)) >= 1)
        Assert.Contains(Messages, Function(m) m.Contains("수액바코드 출력을 완료"))
        ' Both the fluid and its mix get a printstatus record by the current user.
        Assert.Equal("1211NURSE|0211NURSE", Printed(fl, mx))
        ' With the default print-state choice, orders already printed drop out of the list.
        Assert.Empty(Rows(f, "수액코드"))
        ' upuser is set to X so that a later print which rewrites the record can be detected.
        Sql("UPDATE cs2002.printstatus SET prs_upuser = 'X' WHERE prs_jyauto IN (@p0, @p1)", fl, mx)
        Ui(Sub() f.optAll.Checked = True)
        Click(f.btnSearch)
        ' With all orders shown, the printed fluid's cell (0, 9) carries Tag "2" and a value.
        Assert.Equal("2|True", Ui(Function() f.sprList.Sheets(0).Cells(0, 9).Tag & "|" & (f.sprList.Sheets(0).Cells(0, 9).Value IsNot Nothing)))
        Click(f.btnBarcode)
        ' A plain barcode print leaves printed orders untouched (upuser stays X), while Reprint
        ' below rewrites them.
        Assert.Equal("X,X", Scalar("SELECT GROUP_CONCAT(prs_upuser) FROM cs2002.printstatus WHERE prs_jyauto IN (@p0, @p1)", fl, mx))
        Assert.True(NewPdfs(Sub() Click(f.btnReprint)) >= 1)
        Assert.Equal("NURSE,NURSE", Scalar("SELECT GROUP_CONCAT(prs_upuser) FROM cs2002.printstatus WHERE prs_jyauto IN (@p0, @p1)", fl, mx))
    End Sub

    <Fact>
    Public Sub PrintsOneDrugLabelPerPatientAndRecordsEachDrug()
        Dim a = Order("D001", "03", "10", "01", 1, 3)
        Dim b = Order("D002", "03", "10", "03", 2, 1)
        Dim f = OpenMix(1)
        ' Two drugs of one patient give at least one PDF, and each drug gets its own record.
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode)) >= 1)
        Assert.Contains(Messages, Function(m) m.Contains("투약바코드 출력을 완료"))
        Assert.Equal("1211NURSE|0211NURSE", Printed(a, b))
    End Sub

    <Fact>
    Public Sub PrintsALabelPerInjectionDoseAndRecordsTheOrder()
        Dim j = Order("J001", "04", "10", "", 1, 2)
        Dim f = OpenMix(2)
        ' haesu 2 is expected to give one label per dose, so the wait is for two PDFs.
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode), 2) >= 2)
        Assert.Contains(Messages, Function(m) m.Contains("주사바코드 출력을 완료"))
        Assert.Equal("1211NURSE", Printed(j))
    End Sub

    <Fact>
    Public Sub PrintsTheDrugCardsOfTheOrderDayAndMarksTheOrders()
        ' Only the order whose jy_orderday is today belongs on the drug-card tab (index 4).
        Order("D001", "03", "10", "01", 1, 3, orderday:=ymd)
        Order("D002", "03", "10", "01", 1, 3)
        Dim f = OpenMix(4)
        Assert.Equal({"D001"}, Rows(f, "투약코드"))
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode)) >= 1)
        ' Printing marks the listed order with jy_etc29 = 2 and leaves the other order's jy_etc29
        ' empty.
        Assert.Equal("2|", Scalar($"SELECT GROUP_CONCAT(jy_etc29 ORDER BY jy_auto SEPARATOR '|') FROM jinryo01.jy{ym} WHERE jy_chart = @p0", chart))
        Assert.Empty(Rows(f, "투약코드"))
        ' The marked card is gone from the default list but comes back when the printed choice is
        ' selected.
        Ui(Sub() f.optOK.Checked = True)
        Click(f.btnSearch)
        Assert.Equal({"D001"}, Rows(f, "투약코드"))
    End Sub

    <Fact>
    Public Sub PrintStateChoiceListsPrintedOrUnprintedOrders()
        Dim a = Order("D001", "03", "10", "01", 1, 3)
        Order("D002", "03", "10", "03", 2, 1)
        ' A printstatus record with chk 2 makes a count as printed without any printing.
        PrintstatusRepository.Save(New cspModels.Cs2002.Printstatus With {.Ymd = ymd, .JyAuto = a, .BuCode = CurrentUser.Bu, .Chk = "2", .InUser = "X", .UpUser = "X"})
        Dim f = OpenMix(1)
        Ui(Sub() f.optOK.Checked = True)
        Click(f.btnSearch)
        Assert.Equal({"D001"}, Rows(f, "투약코드"))
        Ui(Sub() f.optNo.Checked = True)
        Click(f.btnSearch)
        Assert.Equal({"D002"}, Rows(f, "투약코드"))
    End Sub

    <Fact>
    Public Sub EnterInTheChartBoxFindsThePatientByNumberOrName()
        Dim f = OpenMix()
        Ui(Sub() f.txtChart.Text = suname)
        ' Enter is raised through the protected OnKeyDown, invoked with reflection.
        Dim enter = Sub() Ui(Sub() f.txtChart.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtChart, {New KeyEventArgs(Keys.Enter)}))
        enter()
        Assert.Equal($"{chart} ({suname})", Ui(Function() f.txtChart.Text))
        ' The chart starts with 5 and has no leading zeros, so CStr(CLng(chart)) gives the same
        ' digits in numeric form.
        Ui(Sub() f.txtChart.Text = CStr(CLng(chart)))
        enter()
        Assert.Equal($"{chart} ({suname})", Ui(Function() f.txtChart.Text))
    End Sub

    <Fact>
    Public Sub HeaderClickUnticksAllAndUntickedRowsAreNotPrinted()
        Dim a = Order("D001", "03", "10", "01", 1, 3)
        Order("D002", "03", "10", "03", 2, 1)
        Dim f = OpenMix(1)
        ' A header click on the tick column unticks every row; printing then records nothing, and
        ' a second header click ticks them all again.
        ClickCell(f.sprList, 0, 0, header:=True)
        Assert.Equal({"False", "False"}, Rows(f, "C"))
        Click(f.btnBarcode)
        Assert.Equal("", Printed(a))
        ClickCell(f.sprList, 0, 0, header:=True)
        Assert.Equal({"True", "True"}, Rows(f, "C"))
    End Sub

    <Fact>
    Public Sub PrintingIsRefusedWithoutTheSetupOrThePrintRight()
        Dim fl = Order("F001", "04", "30", "A1", 1, 1)
        Dim f = OpenMix()
        modCommon.WSREC.Setup225 = "N"
        Click(f.btnBarcode)
        Assert.Contains(Messages, Function(m) m.Contains("수액바코드출력을 사용하지않습니다"))
        modCommon.WSREC.Setup225 = "Y"
        ' The print right is checked against the form's CurrentUser, and neither refusal may
        ' record the fluid as printed.
        Ui(Sub() f.CurrentUser.ID = "NOBODY")
        Click(f.btnBarcode)
        Assert.Contains(Messages, Function(m) m.Contains("`인쇄`권한이 없습니다"))
        Assert.Equal("", Printed(fl))
    End Sub

    ' Opens MixPrint from the launcher with the program name and 한방 flag its App.config would give.
    Private Function OpenAs(pgName As String, han As Boolean) As frmMixPrint
        Launcher.Host.MixPrintPgName = pgName : Launcher.Host.Hanbang = han
        Try
            Return Open(Of frmMixPrint)("MixPrint", chart)
        Finally
            ' The launcher settings are reset even if Open fails, so later tests open plain
            ' MixPrint.
            Launcher.Host.MixPrintPgName = "" : Launcher.Host.Hanbang = False
        End Try
    End Function

    <Fact>
    Public Sub HanbangListsTheDaysHerbalOrdersAndPrintsTheirBarcodes()
        If ym <> "202612" Then
            ' Herbal orders live in mis01's per-month tables, which are created like the 202612
            ' ones.
            Sql($"CREATE TABLE IF NOT EXISTS mis01.jr{ym} LIKE mis01.jr202612")
            Sql($"CREATE TABLE IF NOT EXISTS mis01.jy{ym} LIKE mis01.jy202612")
        End If
        Sql($"INSERT INTO mis01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age, jr_birthday) VALUES ('01', '1', @p0, @p1, '1', '81', @p2, 'M', '70', '19560101')", chart, ymd, suname)
        Dim jr = CLng(Scalar($"SELECT MAX(jr_auto) FROM mis01.jr{ym} WHERE jr_chart = @p0", chart))
        ' jy_lilto starts at 0 and is expected to become 2 once the herbal barcode prints.
        Sql($"INSERT INTO mis01.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_yscode, jy_myung, jy_hcode, jy_mcode, jy_yongbup, jy_ilto, jy_haesu, jy_dc, jy_lilto) VALUES (@p0, '01', '1', @p1, @p2, '1', '81', '첩약-병동', '보중익기탕', '03', '40', '01', 1, 2, '0', '0')", jr, chart, ymd)
        Dim jy = CLng(Scalar($"SELECT MAX(jy_auto) FROM mis01.jy{ym} WHERE jy_chart = @p0", chart))
        Dim f = OpenAs("", True)
        Assert.Equal({$"{chart}|첩약-병동|보중익기탕"}, Ui(Function()
                                                            Dim sv = f.sprList.Sheets("첩약")
                                                            Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, sv.Columns("차트번호").Index).Text & "|" & sv.Cells(r, sv.Columns("코드").Index).Text & "|" & sv.Cells(r, sv.Columns("명칭").Index).Text).ToArray()
                                                        End Function))
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode)) >= 1)
        Assert.Contains(Messages, Function(m) m.Contains("첩약바코드 출력을 완료"))
        Assert.Equal("2", Scalar($"SELECT jy_lilto FROM mis01.jy{ym} WHERE jy_auto = @p0", jy) & "")
    End Sub

    <Fact>
    Public Sub PharmacyCoverTabListsTheWardInjectionsAndPrintsACoverLabel()
        Sql("INSERT INTO cs2002.gd01 (gd_saup, gd_weibgu, gd_gubun, gd_chart, gd_ymd, gd_jinchal, gd_bscode, gd_suname, gd_sex, gd_nai, gd_dc) VALUES ('01', '1', '01', @p0, @p1, '01', '101010201', @p2, 'M', '70', '0')", chart, ymd, suname)
        Dim gd = CLng(Scalar("SELECT MAX(gd_auto) FROM cs2002.gd01 WHERE gd_chart = @p0", chart))
        If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS cs2002.ch{ym} LIKE cs2002.ch202612")
        ' Two orders of the same injection and one return (outage 2) that cancels one of them.
        For Each d In {"0", "0", "2"}
            ' Each of the three rows has ch_chongto 4; with the return cancelling one order, the
            ' cover row is expected to show a total of 4.
            Sql($"INSERT INTO cs2002.ch{ym} (ch_saup, ch_weibgu, ch_gubun, ch_chart, ch_ymd, ch_gdauto, ch_hcode, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_outage, ch_dc) VALUES ('01', '1', '01', @p0, @p1, @p2, '04', 'J001', '주사명', 2, 2, 4, '01', @p3, '0')", chart, ymd, gd, d)
        Next
        Dim f = OpenAs("약국", False)
        Ui(Sub()
               ' The cover tab is searched up to today's date.
               f.stabList.SelectedTab = f.tabi표지
               f.dtiEymd.Value = Date.Now
           End Sub)
        Click(f.btnSearch)
        Assert.Equal({$"{chart}|J001|주사명|4"}, Ui(Function()
                                                      Dim sv = f.sprList.Sheets("표지")
                                                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, sv.Columns("차트").Index).Text & "|" & sv.Cells(r, sv.Columns("코드").Index).Text & "|" & sv.Cells(r, sv.Columns("명칭").Index).Text & "|" & sv.Cells(r, sv.Columns("총").Index).Text).ToArray()
                                                  End Function))
        Assert.True(NewPdfs(Sub() Click(f.btnBarcode)) >= 1)
        ' A patient of ward 201 is left out once station 01 (ward 101) is chosen.
        Dim other = chart & "W"
        Sql("INSERT INTO cs2002.gd01 (gd_saup, gd_weibgu, gd_gubun, gd_chart, gd_ymd, gd_jinchal, gd_bscode, gd_suname, gd_sex, gd_nai, gd_dc) VALUES ('01', '1', '01', @p0, @p1, '01', '201010201', @p2, 'M', '70', '0')", other, ymd, suname)
        Sql($"INSERT INTO cs2002.ch{ym} (ch_saup, ch_weibgu, ch_gubun, ch_chart, ch_ymd, ch_gdauto, ch_hcode, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_outage, ch_dc) VALUES ('01', '1', '01', @p0, @p1, @p2, '04', 'J001', '주사명', 2, 2, 4, '01', '0', '0')",
            other, ymd, Scalar("SELECT MAX(gd_auto) FROM cs2002.gd01 WHERE gd_chart = @p0", other))
        Ui(Sub()
               f.txtChart.Text = ""
               ' The chart box is cleared so the search covers every patient, and cmbBD index 1
               ' selects station 01.
               f.cmbBD.SelectedIndex = 1
           End Sub)
        Click(f.btnSearch)
        Assert.Equal({chart}, Ui(Function()
                                     Dim sv = f.sprList.Sheets("표지")
                                     ' Only this test's two charts are compared, since other
                                     ' patients' cover rows may also be listed.
                                     Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, sv.Columns("차트").Index).Text).Where(Function(c) c = chart OrElse c = other).ToArray()
                                 End Function))
    End Sub

    <Fact>
    Public Sub TheDrugTabShowsTheUsageComboWhenTheSetupAsksForIt()
        Order("D001", "03", "10", "01", 1, 3)
        ' Sets client setup 0002/99 to NNNNY for this computer's COMNAME; the Finally deletes it
        ' again so other tests open without the usage combo.
        Sql("REPLACE INTO cs2002.clientsetup (cls_comname, cls_code, cls_sub, cls_value) VALUES (@p0, '0002', '99', 'NNNNY')", modCommon.COMNAME)
        Try
            Dim f = OpenMix(1)
            Assert.True(Ui(Function() f.cmbYongbup.Visible))
            ' The usage combo must be shown and list usage 01.
            Assert.Contains(Ui(Function() f.cmbYongbup.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToList()), Function(i) i.StartsWith("01 "))
        Finally
            Sql("DELETE FROM cs2002.clientsetup WHERE cls_comname = @p0 AND cls_code = '0002' AND cls_sub = '99'", modCommon.COMNAME)
        End Try
    End Sub
End Class
