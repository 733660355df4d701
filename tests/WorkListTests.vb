' WorkList → frmWorkList: one day's ward orders by category on the 양방 and 한방 sheets, columns, Excel, print, layout.
Imports cspModCommon
Imports lannoLia

''' <summary>
''' Each test builds its own patient under a fresh chart number, adds orders through Order, opens
''' the screen, and checks what is shown. Patient must run before Order, because Order links every
''' order to the visit row that Patient stores in jrAuto. Dispose then deletes every row keyed by
''' that chart.
''' </summary>
Public Class WorkListTests
    Implements IDisposable
    ''' <summary>
    ''' NewChart gives "T" plus the last eight digits of the clock ticks. Every row a test inserts,
    ''' and every DELETE in Dispose, is keyed by this value.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    ''' <summary>
    ''' ym picks the month tables. In March 2026 it is "202603", so visits go to jinryo01.jr202603
    ''' and orders go to jy202603.
    ''' </summary>
    Private ReadOnly ym As String = Format(Now, "yyyyMM")
    ''' <summary>
    ''' This is the auto key of the visit row that Patient inserts. Order writes it into jy_jrauto
    ''' of every order.
    ''' </summary>
    Private jrAuto As Long

    ' A patient in ward 101 (wj, bsh; it and ich with a 한방 kwamok for the 한방 sheet) and the day's visit.
    Private Sub Patient(Optional bscode As String = "1010101")
        ' Missing month tables are copied from the 202612 tables. The step is skipped when ym is
        ' that month itself.
        For Each t In {"jinryo01.jr", "jinryo01.jy", "mis01.jy"}
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS {t}{ym} LIKE {t}202612")
        Next
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_birthday) VALUES (@p0, '작업환자', '19500101')", chart)
        ' The ward search reads bsh_bscode. With the default, the patient shows under ward "01"
        ' and station "101", and changing the code to 2010101 drops the patient from that filter.
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20260101', '20260101', @p1)", chart, bscode)
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun) VALUES ('01', @p0, '작업환자', '20260101', '20260101', @p1, '1')", chart, bscode)
        ' The INSERT … SELECT takes it_auto from the it row just inserted, so the it row has to
        ' come first.
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_itauto, ch_chart, ch_ibymd, ch_kwamok, ch_startymd) SELECT '01', it_auto, it_chart, it_ibymd, '80', '20260101' FROM cs2002.it WHERE it_chart = @p0", chart)
        ' jr_pulv '1' is why the first test expects the MED name as "[Pulv]타이레놀".
        Sql($"INSERT INTO jinryo01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_pulv) VALUES ('01', '1', @p0, @p1, '1')", chart, ymd)
        ' The chart is unique to this test, so MAX returns the visit row inserted on the line
        ' above.
        jrAuto = CLng(Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{ym} WHERE jr_chart = @p0", chart))
    End Sub

    ' One order of the day in db (jinryo01 for 양방, mis01 for 한방), in the order of the calls (jy_dup).
    Private dup As Integer
    ''' <summary>
    ''' The category follows the codes, as the first test's assertion shows. bcode 03, 05 and 04
    ''' give LAB, XRAY and PT. hcode 03 gives MED, and hcode 04 gives IVS with mcode 30 and INJ with
    ''' mcode 10. orderday defaults to ymdOf, or to today when ymdOf is not given.
    ''' </summary>
    Private Sub Order(db As String, myung As String, hcode As String, bcode As String, Optional mcode As String = "", Optional gu As String = "",
                      Optional wecode As String = "", Optional ymdOf As String = Nothing, Optional dc As String = "", Optional chim As String = "", Optional hyul1 As String = "", Optional jinchal As String = "01", Optional orderday As String = Nothing)
        ' The counter is incremented before the insert, so the first order of a test gets jy_dup
        ' 1.
        dup += 1
        ' jy_ilto, jy_haesu and jy_yongbup are fixed, which is why every expected dosage reads
        ' "1.50 / 3 / TID". The @p numbers do not run in column order: @p13 is the order day, @p12
        ' the room and @p14 the dup.
        Sql($"INSERT INTO {db}.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_orderday, jy_jinchal, jy_myung, jy_hcode, jy_bcode, jy_mcode, jy_gu, jy_wecode, jy_ilto, jy_haesu, jy_yongbup, jy_dc, jy_chim, jy_hyul1, jy_dup)
             VALUES (@p0, '01', '1', @p1, @p2, @p13, @p12, @p3, @p4, @p5, @p6, @p7, @p8, 1.5, 3, 'TID', @p9, @p10, @p11, @p14)",
            jrAuto, chart, If(ymdOf, ymd), myung, hcode, bcode, mcode, gu, wecode, dc, chim, hyul1, jinchal, If(orderday, If(ymdOf, ymd)), dup)
    End Sub

    ' Every open lists the whole day, so the test's rows go when it ends.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Each entry is a table and key column, completed by "= @p0" below. The hhy row is keyed
        ' by the chart because the acupoint test uses the chart as its code.
        For Each t In {$"jinryo01.jr{ym} WHERE jr_chart", $"jinryo01.jy{ym} WHERE jy_chart", $"mis01.jy{ym} WHERE jy_chart", "cs2002.wj WHERE wj_chart",
                       "cs2002.bsh WHERE bsh_chart", "cs2002.it WHERE it_chart", "cs2002.ich WHERE ch_chart", "cs2002.hhy WHERE hy_code"}
            Sql($"DELETE FROM {t} = @p0", chart)
        Next
    End Sub

    ''' <summary>
    ''' Open closes every open window and clears Messages first, so each call starts from a fresh
    ''' screen.
    ''' </summary>
    Private Function OpenWorkList() As frmWorkList
        Return Open(Of frmWorkList)("WorkList")
    End Function

    ' This patient's block on a sheet: "column:text,text" for each filled order column.
    Private Function Shown(f As frmWorkList, sheet As Integer) As String
        ' The chart number is filled only on the first row of a patient's block. A row belongs to
        ' this patient until the next non-empty chart cell names someone else. For example, CBC on
        ' the first row and ESR on the row below give "LAB명칭:CBC,ESR".
        Return Ui(Function()
                      Dim sv = f.spr_WorkList.Sheets(sheet)
                      Dim chartCol = sv.Columns("차트번호").Index
                      Dim rows As New List(Of Integer)
                      Dim mine = False
                      For r = 0 To sv.RowCount - 1
                          If sv.Cells(r, chartCol).Text <> "" Then mine = sv.Cells(r, chartCol).Text = chart
                          If mine Then rows.Add(r)
                      Next
                      ' The first four columns and the columns tagged "USER" are left out. Each
                      ' remaining column is named by its Tag.
                      Dim cols = Enumerable.Range(4, sv.ColumnCount - 4).Where(Function(c) CStr(sv.Columns(c).Tag) <> "USER")
                      Return String.Join(" / ", cols.Select(Function(c) (CStr(sv.Columns(c).Tag), String.Join(",", rows.Select(Function(r) Trim(sv.Cells(r, c).Text)).Where(Function(t) t <> "")))).
                                                 Where(Function(x) x.Item2 <> "").Select(Function(x) x.Item1 & ":" & x.Item2))
                  End Function)
    End Function

    <Fact>
    Public Sub LooksUpTheDaysOrdersOfTheWardByCategory()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Order("jinryo01", "Chest PA", "", "05", gu:="M")
        Order("jinryo01", "ICT", "", "04")
        Order("jinryo01", "타이레놀", "03", "", wecode:="W")
        Order("jinryo01", "생리식염수", "04", "", mcode:="30", wecode:="W")
        Order("jinryo01", "겐타마이신", "04", "", mcode:="10", wecode:="W")
        ' With dc "1" the order counts as cancelled, and the expected text leaves it out.
        Order("jinryo01", "취소된약", "03", "", wecode:="W", dc:="1")
        ' The order is dated yesterday, or tomorrow on the 1st. Either way the row stays in this
        ' month's table but falls on another day, so it must not be listed.
        Order("jinryo01", "다른날약", "03", "", wecode:="W", ymdOf:=Format(If(Now.Day = 1, Now.AddDays(1), Now.AddDays(-1)), "yyyyMMdd"))
        Dim f = OpenWorkList()
        Assert.Equal("LAB명칭:CBC / XRAY명칭:Chest PA / PT명칭:ICT / MED명칭:[Pulv]타이레놀 / MED일투:1.50 / MEDD:3 / MED용법:TID / " &
                     "IVS명칭:생리식염수 / IVS일투:1.50 / IVSD:3 / IVS용법:TID / INJ명칭:겐타마이신 / INJ일투:1.50 / INJD:3 / INJ용법:TID", Shown(f, 0))
    End Sub

    <Fact>
    Public Sub LooksUpHanbangOrdersWithTheAcupoints()
        Patient()
        ' INSERT IGNORE lets a leftover code row stand. hyul1 is set to the chart so the acupoint
        ' name is looked up from this row.
        Sql("INSERT IGNORE INTO cs2002.hhy (hy_code, hy_myung) VALUES (@p0, '족삼리')", chart)
        Order("mis01", "경피적외선", "", "02", gu:="M")
        Order("mis01", "맥진검사", "", "03", gu:="M")
        Order("mis01", "쌍화탕", "03", "", wecode:="W")
        ' The test expects chim "3" to show as "화침,온침" in the 한방시술종류 column.
        Order("mis01", "침술", "04", "", wecode:="W", chim:="3", hyul1:=chart)
        Dim f = OpenWorkList()
        Ui(Sub() f.optHanbang.Checked = True)
        Click(f.btn_mSearch)
        Assert.Equal("한방물리명칭:경피적외선 / 한방검사명칭:맥진검사 / 한방투약명칭:쌍화탕 / 한방투약일투:1.50 / 한방투약D:3 / 한방투약용법:TID / " &
                     "한방시술명칭:침술 / 한방시술종류:화침,온침 / 한방시술일투:1.50 / 한방시술D:3 / 한방시술용법:TID / 한방시술혈명1:족삼리", Shown(f, 1))
    End Sub

    <Fact>
    Public Sub FiltersByTheDoctorsRoomAndMarksOrdersStartedThatDay()
        Patient()
        ' The CBC order started on an earlier day and ESR starts today, so only ESR is expected in
        ' blue. The order in room 02 must be filtered out by room 01.
        Order("jinryo01", "CBC", "", "03", gu:="M", orderday:="20260101")
        Order("jinryo01", "ESR", "", "03", gu:="M")
        Order("jinryo01", "다른진료실", "", "03", gu:="M", jinchal:="02")
        Dim f = OpenWorkList()
        Ui(Sub() f.com_jinchal.SelectedValue = "01")
        Click(f.btn_mSearch)
        Assert.Equal("LAB명칭:CBC,ESR", Shown(f, 0))
        Dim colours = Ui(Function()
                             Dim sv = f.spr_WorkList.Sheets(0)
                             Dim lab = sv.Columns("LAB명칭").Index
                             ' The owner of a row is the nearest non-empty chart cell in column 1,
                             ' searching from that row upward.
                             Return Enumerable.Range(0, sv.RowCount).Where(Function(r) sv.Cells(r, lab).Text = "CBC" OrElse sv.Cells(r, lab).Text = "ESR").
                                    Where(Function(r) Enumerable.Range(0, r + 1).Reverse().Select(Function(x) sv.Cells(x, 1).Text).First(Function(t) t <> "") = chart).
                                    Select(Function(r) sv.Cells(r, lab).Text & "=" & (sv.Cells(r, lab).ForeColor = Drawing.Color.Blue)).ToArray()
                         End Function)
        Assert.Equal({"CBC=False", "ESR=True"}, colours)
    End Sub

    <Fact>
    Public Sub HanbangCategoriesFilterTheirOwnColumn()
        Patient()
        Order("mis01", "경피적외선", "", "02", gu:="M")
        Order("mis01", "맥진검사", "", "03", gu:="M")
        Dim f = OpenWorkList()
        Ui(Sub()
               f.optHanbang.Checked = True
               ' With only H1 ticked, only 한방물리 is expected. The second search leaves only H2,
               ' which gives 한방검사.
               f.chk_TypeH2.Checked = False
               f.chk_TypeH3.Checked = False
               f.chk_TypeH4.Checked = False
           End Sub)
        Click(f.btn_mSearch)
        Assert.Equal("한방물리명칭:경피적외선", Shown(f, 1))
        Ui(Sub()
               f.chk_TypeH1.Checked = False
               f.chk_TypeH2.Checked = True
           End Sub)
        Click(f.btn_mSearch)
        Assert.Equal("한방검사명칭:맥진검사", Shown(f, 1))
    End Sub

    <Fact>
    Public Sub SwitchesBetweenYangbangAndHanbang()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Order("mis01", "쌍화탕", "03", "", wecode:="W")
        ' HanbangYn is shared state for the whole run, so the Finally block restores it for the
        ' tests that follow.
        Dim saved = modCommon.WSREC.HanbangYn
        modCommon.WSREC.HanbangYn = True
        Try
            Dim f = OpenWorkList()
            Assert.True(Ui(Function() f.grpYh.Visible))
            Click(f.optHanbang)
            ' The two assertions list the groups in opposite order. Both check that the selected
            ' mode's group is shown and the other mode's group is hidden.
            Assert.Equal("False|True|True|False|1", Ui(Function() $"{f.spr_WorkList.Sheets(0).Visible}|{f.spr_WorkList.Sheets(1).Visible}|{f.gp_HChkgroup.Visible}|{f.gp_GChkgroup.Visible}|{f.spr_WorkList.ActiveSheetIndex}"))
            Click(f.btn_mSearch)
            Assert.Equal("한방투약명칭:쌍화탕 / 한방투약일투:1.50 / 한방투약D:3 / 한방투약용법:TID", Shown(f, 1))
            Click(f.optYangbang)
            Assert.Equal("True|False|True|False|0", Ui(Function() $"{f.spr_WorkList.Sheets(0).Visible}|{f.spr_WorkList.Sheets(1).Visible}|{f.gp_GChkgroup.Visible}|{f.gp_HChkgroup.Visible}|{f.spr_WorkList.ActiveSheetIndex}"))
        Finally
            modCommon.WSREC.HanbangYn = saved
        End Try
    End Sub

    <Fact>
    Public Sub UntickingACategoryHidesItsColumnsAndTickingShowsThem()
        Dim f = OpenWorkList()
        Dim visible = Function() Ui(Function() String.Join("", {"LAB명칭", "MED명칭", "MED용법"}.Select(Function(t) If(f.spr_WorkList.Sheets(0).Columns(t).Visible, "1", "0"))))
        Assert.Equal("111", visible())
        ' Unticking 1 hides LAB and unticking 4 hides the MED columns. Ticking 4 again brings back
        ' only the MED columns.
        Click(f.chk_Type1)
        Click(f.chk_Type4)
        Assert.Equal("000", visible())
        Click(f.chk_Type4)
        Assert.Equal("011", visible())
    End Sub

    <Fact>
    Public Sub SearchWithNoCategoryTickedIsRefusedAndKeepsTheList()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Dim f = OpenWorkList()
        ' Each click toggles a box. The test relies on all six starting ticked, so this loop
        ' leaves none ticked.
        For Each c In {f.chk_Type1, f.chk_Type2, f.chk_Type3, f.chk_Type4, f.chk_Type5, f.chk_Type6}
            Click(c)
        Next
        Click(f.btn_mSearch)
        ' The refusal is read from Messages, filled by the host's timer that answers message
        ' boxes.
        Assert.Contains(Messages, Function(m) m.Contains("항목을 선택하세요"))
        Assert.Equal("LAB명칭:CBC", Shown(f, 0))
    End Sub

    <Fact>
    Public Sub ChangingTheWardReloadsItsStationsWhichFilterTheList()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Dim f = OpenWorkList()
        ' Before a ward is chosen, the station list holds only "전체".
        Assert.Equal({"전체"}, Ui(Function() f.com_bydong2.Items.Cast(Of Object).Select(Function(i) f.com_bydong2.GetItemText(i)).ToArray()))
        Ui(Sub() f.com_bydong.SelectedValue = "01")
        Assert.Equal({"전체", "101병동"}, Ui(Function() f.com_bydong2.Items.Cast(Of Object).Select(Function(i) f.com_bydong2.GetItemText(i)).ToArray()))
        Ui(Sub() f.com_bydong2.SelectedValue = "101")
        Click(f.btn_mSearch)
        Assert.Equal("LAB명칭:CBC", Shown(f, 0))
        ' The same search now returns nothing, so the ward filter reads bsh at search time, not at
        ' open.
        Sql("UPDATE cs2002.bsh SET bsh_bscode = '2010101' WHERE bsh_chart = @p0", chart)
        Click(f.btn_mSearch)
        Assert.Equal("", Shown(f, 0))
    End Sub

    <Fact>
    Public Sub ExportsBothSheetsToExcel()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Dim f = OpenWorkList()
        Dim xls = IO.Path.Combine(IO.Path.GetTempPath(), chart & ".xls")
        ' The save dialog is modal and Ui waits for the click to return, so the click runs on a
        ' task. The loop meanwhile looks for a modal window with an accept button that is not a
        ' message box.
        Dim clicking = Threading.Tasks.Task.Run(Sub() Click(f.btn_mExcel))
        Dim dlg As Form = Nothing
        For i = 1 To 100
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso d.AcceptButton IsNot Nothing AndAlso Not d.GetType().FullName.Contains("MessageBox")))
            If dlg IsNot Nothing OrElse clicking.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        Ui(Sub()
               ' The file name box is found by its ".xls" text and pointed at a temp file named
               ' after the chart.
               AllOf(dlg).OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xls")).Text = xls
               dlg.AcceptButton.PerformClick()
           End Sub)
        Assert.True(clicking.Wait(30000))
        Dim sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(IO.File.OpenRead(xls)).GetSheetAt(0)
        IO.File.Delete(xls)
        ' The first row holding this chart must also carry the CBC order.
        Dim row = Enumerable.Range(0, sheet.LastRowNum + 1).Select(Function(r) sheet.GetRow(r)).First(Function(r) r IsNot Nothing AndAlso r.Cells.Any(Function(c) c.ToString() = chart))
        Assert.Contains("CBC", row.Cells.Select(Function(c) c.ToString()))
    End Sub

    ''' <summary>
    ''' This is the same walk as the host's AllControls, which is private to TestHost.
    ''' </summary>
    Private Iterator Function AllOf(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In AllOf(ch)
                Yield g
            Next
        Next
    End Function

    <Fact>
    Public Sub PrintsTheShownSheetToThePrinter()
        Patient()
        ' The name is ASCII because the printed PDF's fonts drop some Korean glyphs.
        Order("mis01", "HERB-TEA", "03", "", wecode:="W")
        ' The PDFs present before the print are recorded, so Printed looks only at new ones.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(PdfDir, "*.pdf"))
        Dim f = OpenWorkList()
        Ui(Sub() f.optHanbang.Checked = True)
        Click(f.btn_mSearch)
        Click(f.btn_mPrint)
        Dim text = Printed(before, "Work List(")
        Assert.Contains("HERB-TEA", text)
    End Sub

    <Fact>
    Public Sub SearchExcelAndPrintNeedTheirRights()
        Patient()
        Order("jinryo01", "CBC", "", "03", gu:="M")
        Dim f = OpenWorkList()
        Ui(Sub()
               ' The rights are removed after opening, so the ESR added next must not appear.
               ' Excel and print both check the print right, which gives two 인쇄 messages and one
               ' 조회 message.
               f.mUsrR.aSelect = "0"
               f.mUsrR.aPrint = "0"
           End Sub)
        Order("jinryo01", "ESR", "", "03", gu:="M")
        Click(f.btn_mSearch)
        Click(f.btn_mExcel)
        Click(f.btn_mPrint)
        Assert.Equal("LAB명칭:CBC", Shown(f, 0))
        Assert.Equal(1, Messages.Where(Function(m) m.Contains("`조회`권한이 없습니다")).Count())
        Assert.Equal(2, Messages.Where(Function(m) m.Contains("`인쇄`권한이 없습니다")).Count())
    End Sub

    <Fact>
    Public Sub SavesAndResetsTheLayout()
        Dim f = OpenWorkList()
        Ui(Sub() f.spr_WorkList.Height = 500)
        ' The saved height comes back on the next open.
        Ui(Sub() f.btn화면저장.RaiseClick())
        Assert.Contains(Messages, Function(m) m.Contains("화면을 저장하였습니다"))
        f = OpenWorkList()
        Assert.Equal(500, Ui(Function() f.spr_WorkList.Height))
        ' After the reset, a fresh open is expected back at the height of 787. That leaves the
        ' stored layout at its default for later tests.
        Ui(Sub() f.btn화면초기화.RaiseClick())
        f = OpenWorkList()
        Assert.Equal(787, Ui(Function() f.spr_WorkList.Height))
    End Sub
End Class
