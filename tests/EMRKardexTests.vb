' EMRKardex → frmKardex: the ward list, a patient's kardex notes, orders and results, nursing records, observations, settings.
Imports cspModCommon
Imports lannoLia

Public Class EMRKardexTests
    ''' <summary>
    ''' Read once per test class instance. The helpers below key their inserts and the Saved query
    ''' on this value, and tests make extra patients by appending one letter to it, such as chart
    ''' &amp; "P".
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' Today as yyyyMMdd, the form in which the kardex, order and record rows store their dates, so
    ''' assertions can compare against it directly.
    ''' </summary>
    Private Shared ReadOnly Ymd As String = Date.Today.ToString("yyyyMMdd")
    ''' <summary>
    ''' The year-month prefix of Ymd. For example 20250314 gives 202503, which names this month's
    ''' jy, ch and la tables.
    ''' </summary>
    Private Shared ReadOnly Ym As String = Left(Ymd, 6)
    ''' <summary>
    ''' Fixed admission date for every patient made by Patient. Tests move the list date to
    ''' 2026-11-30, the day before, to show that a patient not yet admitted drops out.
    ''' </summary>
    Private Const Ibymd As String = "20261201"

    ''' <summary>
    ''' Today shifted by n days in the same yyyyMMdd form. For example, Day(-1) is yesterday's key
    ''' for a past note.
    ''' </summary>
    Private Shared Function Day(n As Integer) As String
        Return Date.Today.AddDays(n).ToString("yyyyMMdd")
    End Function

    ''' <summary>
    ''' Inserts the person row, the admission row and the stay row for one chart, with birthday
    ''' 19500101 so the listed age is Today.Year - 1950. The default empty endYmd keeps the patient
    ''' in today's list, while a past one such as Day(-1) removes them, as the first test checks.
    ''' </summary>
    Private Sub Patient(ch As String, Optional endYmd As String = "")
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_jumin, wj_tel, wj_juso) VALUES (@p0, '카덱스환자', '5001012234567', '010-1111-2222', '서울시 중구')", ch)
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_jinchal, it_sex, it_birthday) VALUES ('01', @p0, '카덱스환자', @p1, @p1, '1010101', '01', 'F', '19500101')", ch, Ibymd)
        ' Built by INSERT … SELECT from the admission row to take its it_auto, so it must run
        ' after the line above and adds one stay row per matching admission row.
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_startymd, ch_endymd) SELECT it_auto, '01', it_chart, it_ibymd, '1', it_ibymd, @p1 FROM cs2002.it WHERE it_chart = @p0", ch, endYmd)
    End Sub

    ''' <summary>
    ''' Writes one kardex row for this test's chart under the fixed admission date, signed NURSE.
    ''' ymdOf and shift are the keys that Saved and the past-note grids order by.
    ''' </summary>
    Private Sub Note(ymdOf As String, shift As String, bigo As String, Optional bigo2 As String = "", Optional history As String = "")
        Sql("INSERT INTO cs2002.kardex (kar_saup, kar_chart, kar_ibymd, kar_ymd, kar_shift, kar_bigo, kar_bigo2, kar_history, kar_username) VALUES ('01', @p0, @p1, @p2, @p3, @p4, @p5, @p6, 'NURSE')", chart, Ibymd, ymdOf, shift, bigo, bigo2, history)
    End Sub

    ''' <summary>
    ''' With withChart False the form opens with an empty chart argument, so only the ward list is
    ''' filled and no patient is open.
    ''' </summary>
    Private Function OpenKardex(Optional withChart As Boolean = True) As frmKardex
        Return Open(Of frmKardex)("EMRKardex", If(withChart, chart, ""))
    End Function

    ''' <summary>A control the form keeps private (its designer declares most of them Private).</summary>
    Private Function Ctl(Of T)(f As Object, name As String) As T
        ' Public and non-public instance members, because the designer fields are mostly Private.
        Dim fl = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance
        Return Ui(Function()
                      Dim p = f.GetType().GetProperty(name, fl)
                      ' A property is tried first, then a field. An unknown name makes GetField
                      ' return Nothing and the GetValue call throw, and a wrong T makes DirectCast
                      ' throw, so a mistyped control name fails the test instead of returning
                      ' Nothing.
                      Return DirectCast(If(p IsNot Nothing, p.GetValue(f), f.GetType().GetField(name, fl).GetValue(f)), T)
                  End Function)
    End Function

    Private Function TextOf(f As frmKardex, name As String) As String
        Return Ui(Function() Ctl(Of Control)(f, name).Text)
    End Function

    Private Function Cells(sv As FarPoint.Win.Spread.SheetView, tag As String) As List(Of String)
        ' Columns are found by tag, not by position. Appending "" turns an empty cell into "", and
        ' the list keeps row order, so an index here is the sheet row number that ListRow relies
        ' on.
        Return Ui(Function() Enumerable.Range(0, sv.RowCount).Select(Function(r) CStr(sv.Cells(r, sv.Columns(tag).Index).Value & "")).ToList())
    End Function

    Private Function Info(f As frmKardex, tag As String) As String
        ' Row 0 of sprInfo is the open patient's header. Text is read rather than Value, so dates
        ' come back formatted, e.g. 2026-12-01.
        Return Ui(Function() f.sprInfo.Sheets(0).Cells(0, f.sprInfo.Sheets(0).Columns(tag).Index).Text)
    End Function

    Private Function ListRow(f As frmKardex, ch As String) As Integer
        ' Returns -1 when the chart is not in the ward list, which tests use to assert that a
        ' patient is absent.
        Return Cells(Ui(Function() f.sprIb.Sheets(0)), "차트번호").IndexOf(ch)
    End Function

    ''' <summary>Scrolls the ward list to the patient and clicks their row.</summary>
    Private Sub PatientClick(f As frmKardex, ch As String, Optional twice As Boolean = False)
        ' The row is scrolled to the top before clicking column 2 so the click lands on it even in
        ' a long list. twice:=True is what the double-click test passes.
        Dim row = ListRow(f, ch)
        Ui(Sub() f.sprIb.SetViewportTopRow(row))
        ClickCell(f.sprIb, row, 2, twice:=twice)
    End Sub

    Private Sub Shift(f As frmKardex, index As Integer)
        ' Index 0 is the shift that SavesTheNote… finds stored as "D". The other tests pick 0 or 2
        ' before reading or writing the shift's note.
        Dim cmb = Ctl(Of ComboBox)(f, "cmbShift")
        Ui(Sub() cmb.SelectedIndex = index)
        Pump(100)
    End Sub

    Private Function Saved(cols As String) As String
        ' Concatenates the given columns of every kardex row of this chart with '|', ordered by
        ' date then shift, with rows separated by a space, e.g. "20250101|D|a 20250101|N|b". With
        ' no rows the result is "", which the empty-save test checks.
        Return Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {cols}) ORDER BY kar_ymd, kar_shift SEPARATOR ' ') FROM cs2002.kardex WHERE kar_chart = @p0", chart) & ""
    End Function

    ''' <summary>Clicks a control whose click opens a modal window, waits for the window (found by its text) and hands it to act.</summary>
    Private Sub WithDialog(click As Action, title As String, act As Action(Of Form))
        ' The click runs on a task because a modal dialog blocks its caller until it closes, and
        ' the polling below must run meanwhile.
        Dim clicking = Threading.Tasks.Task.Run(click)
        Dim dlg As Form = Nothing
        ' Polls up to 100 times, 100 ms apart, for a modal form whose text contains title. An
        ' empty title matches any modal form, which the Excel export relies on. The loop stops
        ' early if the click finished without showing one, and the assertion then fails.
        For i = 1 To 100
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso d.Text.Contains(title)))
            If dlg IsNot Nothing OrElse clicking.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        act(dlg)
        ' act must close the dialog, or the click never returns and this 30-second wait fails.
        Assert.True(clicking.Wait(30000))
    End Sub

    Private Iterator Function AllOf(c As Control) As IEnumerable(Of Control)
        ' Pre-order, depth-first walk over every nested control. Dialogs are searched by control
        ' type this way instead of by field name.
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In AllOf(ch)
                Yield g
            Next
        Next
    End Function

    <Fact>
    Public Sub ListsTheWardsPatientsOfTheDateAndMarksThoseWithANote()
        ' Three patients: chart gets a note today, plain has none, and gone ended their stay
        ' yesterday.
        Dim plain = chart & "P", gone = chart & "G"
        Patient(chart) : Patient(plain) : Patient(gone, endYmd:=Day(-1))
        Note(Ymd, "N", "오늘 비고")
        Dim f = OpenKardex(False)
        Dim sv = Ui(Function() f.sprIb.Sheets(0))
        ' The Chk column is True only for a patient with a note on the list date. The age comes
        ' from birthday 19500101 as the year difference.
        Assert.Equal({$"True|카덱스환자|F/{Date.Today.Year - 1950}|2026-12-01", $"False|카덱스환자|F/{Date.Today.Year - 1950}|2026-12-01"},
                     {chart, plain}.Select(Function(c) String.Join("|", {"Chk", "수진자명", "성나이", "입원일자"}.Select(Function(t) Cells(sv, t)(ListRow(f, c))))))
        Assert.Equal(-1, ListRow(f, gone))
        ' The day before the fixed admission date, so chart is not yet admitted and leaves the
        ' list.
        Ui(Sub() Ctl(Of DevComponents.Editors.DateTimeAdv.DateTimeInput)(f, "dtiYmd").Value = #2026-11-30#)
        Assert.Equal(-1, ListRow(f, chart))
    End Sub

    <Fact>
    Public Sub OpeningAPatientShowsInfoDiagnosesTheShiftsNoteAndPastNotes()
        Patient(chart)
        ' The history table is created first so the diagnosis insert below has a table. That row
        ' is expected in sprSK as code|name.
        Ui(Sub() modCommon.TableCreate(modCommon.myCon, "history", "cs2002", "history"))
        Sql("INSERT INTO cs2002.history (dd_saup, dd_weibgu, dd_chart, dd_yuhyung, dd_ymd, dd_gubun, dd_code, dd_myung, dd_dc) VALUES ('01', '1', @p0, '1', @p1, 'C', 'J189', '폐렴', '')", chart, Ibymd)
        ' Today's day-shift note fills bigo, bigo2 and history. Yesterday's night note only
        ' appears among past notes.
        Note(Ymd, "D", "낮 비고", "낮 비고2", "고혈압")
        Note(Day(-1), "N", "어제 밤 비고")
        Dim f = OpenKardex()
        Shift(f, 0)
        ' HD counts the admission day as day 1: DateDiff from 2026-12-01 plus 1. For example, on
        ' the admission date itself HD is 1.
        Assert.Equal($"{chart}|카덱스환자|010-1111-2222|서울시 중구|2026-12-01|{DateDiff(DateInterval.Day, #2026-12-01#, Date.Today) + 1}",
                     String.Join("|", {"차트번호", "수진자명", "전화번호", "주소", "입원일자", "HD"}.Select(Function(t) Info(f, t))))
        Assert.Equal({"J189|폐렴"}, Ui(Function() Enumerable.Range(0, f.sprSK.Sheets(0).RowCount).Select(Function(r) f.sprSK.Sheets(0).Cells(r, 0).Text & "|" & f.sprSK.Sheets(0).Cells(r, 1).Text).ToList()))
        Assert.Equal("낮 비고|낮 비고2|고혈압|간호사", TextOf(f, "txtBigo") & "|" & TextOf(f, "txtBigo2") & "|" & Ui(Function() f.txtHistory.Text) & "|" & TextOf(f, "txtInNurse"))
        ' The shift's own note is kept out of the past-note grid, so only yesterday's note is
        ' listed.
        Assert.Equal({"어제 밤 비고"}, Cells(Ui(Function() f.sprKardex.Sheets(0)), "비고"))
        ' Index 2 has no note today, so the box is empty and today's day note joins the past list
        ' ahead of yesterday's.
        Shift(f, 2)
        Assert.Equal("", TextOf(f, "txtBigo"))
        Assert.Equal({"낮 비고", "어제 밤 비고"}, Cells(Ui(Function() f.sprKardex.Sheets(0)), "비고"))
    End Sub

    <Fact>
    Public Sub SavesTheNoteReSavesItWithALogAndMarksTheList()
        Patient(chart)
        Dim f = OpenKardex()
        Shift(f, 0)
        Dim bigo = Ctl(Of Control)(f, "txtBigo")
        Ui(Sub() bigo.Text = "첫 비고")
        ' The first save inserts the shift's row and marks the patient's Chk cell in the ward
        ' list.
        Click(f.btnReSave)
        Assert.Equal($"01|{Ymd}|D|첫 비고|NURSE", Saved("kar_saup, kar_ymd, kar_shift, kar_bigo, kar_username"))
        Assert.Equal("True|첫 비고", Ui(Function() f.sprIb.Sheets(0).Cells(ListRow(f, chart), 0).Value & "|" & bigo.Text))
        Ui(Sub() bigo.Text = "고친 비고")
        ' Saving over an existing note updates the row, copies the old text into kardexlog, and
        ' closes the patient, so the header's chart becomes empty.
        Click(f.btnSave)
        Assert.Equal($"{Ymd}|D|고친 비고", Saved("kar_ymd, kar_shift, kar_bigo"))
        Assert.Equal("첫 비고", Scalar("SELECT GROUP_CONCAT(kar_bigo) FROM cs2002.kardexlog WHERE kar_chart = @p0", chart))
        Assert.Equal("", Info(f, "차트번호"))
    End Sub

    <Fact>
    Public Sub DeletesAPastNoteAndCopiesOneIntoTheNoteOrHistory()
        Patient(chart)
        Note(Day(-1), "D", "어제 비고")
        Note(Day(-2), "D", "그제 비고")
        Dim f = OpenKardex()
        ' Row 0 is the newest past note, yesterday's. The right-click chooses the row the menu
        ' items act on, and the menu is hidden so it does not stay open over the form.
        ClickCell(f.sprKardex, 0, 2, MouseButtons.Right)
        Ui(Sub() f.ctmsBigo.Hide())
        Ui(Sub() f.tsmiCopy비고.PerformClick())
        Ui(Sub() f.tsmiCopy과거력.PerformClick())
        Assert.Equal("어제 비고|어제 비고", TextOf(f, "txtBigo") & "|" & Ui(Function() f.txtHistory.Text))
        ' Double-clicking another past note appends its text after a line feed rather than
        ' replacing what is there.
        ClickCell(f.sprKardex, 1, 2, twice:=True)
        Assert.Equal("어제 비고" & vbLf & "그제 비고", TextOf(f, "txtBigo"))
        ClickCell(f.sprKardex, 0, 2, MouseButtons.Right)
        Ui(Sub() f.ctmsBigo.Hide())
        ' Deleting removes the kardex row and leaves a log copy with kar_dc '1', as the next two
        ' asserts read.
        Ui(Sub() f.비고삭제ToolStripMenuItem.PerformClick())
        Assert.Equal($"{Day(-2)}|그제 비고", Saved("kar_ymd, kar_bigo"))
        Assert.Equal("1|어제 비고", Scalar("SELECT CONCAT(kar_dc, '|', kar_bigo) FROM cs2002.kardexlog WHERE kar_chart = @p0", chart))
        Assert.Equal({"그제 비고"}, Cells(Ui(Function() f.sprKardex.Sheets(0)), "비고"))
    End Sub
    <Fact>
    Public Sub PrintsAndExportsTheNoteHistory()
        Patient(chart)
        Note(Day(-2), "D", "출력할 비고")
        Dim f = OpenKardex()
        ClickCell(f.sprKardex, 0, 2, MouseButtons.Right)
        Ui(Sub() f.ctmsBigo.Hide())
        IO.Directory.CreateDirectory(pdfDir)
        ' Existing PDFs are recorded so Printed can pick out the one this print produces.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(pdfDir, "*.pdf"))
        Ui(Sub() f.tsmi비고출력.PerformClick())
        Assert.Contains("Day", Printed(before, "비고 과거력 출력"))
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), chart & ".xlsx")
        ' An empty title matches whichever modal save window opens. Its file-name combo, found by
        ' its .xlsx text, is pointed at a temp path before accepting.
        WithDialog(Sub() Ui(Sub() f.tsmi비고엑셀저장.PerformClick()), "",
                   Sub(dlg) Ui(Sub()
                                   AllOf(dlg).OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xlsx")).Text = xlsx
                                   dlg.AcceptButton.PerformClick()
                               End Sub))
        Dim sheet = New NPOI.XSSF.UserModel.XSSFWorkbook(xlsx).GetSheetAt(0)
        ' The file is deleted as soon as it has been read, so a failing assertion leaves nothing
        ' in the temp folder.
        IO.File.Delete(xlsx)
        Assert.Contains("출력할 비고", Enumerable.Range(0, sheet.LastRowNum + 1).SelectMany(Function(r) sheet.GetRow(r).Cells.Select(Function(c) c.ToString())))
    End Sub

    <Fact>
    Public Sub ShowsOrdersAndResultsOfThePeriodPerTab()
        Patient(chart)
        Ui(Sub()
               For Each t In {"jy", "ch", "la"}
                   ' Order rows live in jinryo01 and result rows in cs2002, each in a table per
                   ' month, so this month's tables are created before inserting.
                   modCommon.TableCreate(modCommon.myCon, "", If(t = "jy", "jinryo01", "cs2002"), t & Ym)
               Next
           End Sub)
        ' One template for three order rows. The codes passed after the name decide which tab each
        ' row is expected on below, and a row with no codes is expected among the prescription
        ' orders.
        Dim jy = $"INSERT INTO jinryo01.jy{Ym} (jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_yscode, jy_myung, jy_hcode, jy_mcode, jy_wecode, jy_ilto, jy_haesu, jy_orderday) VALUES ('01', '1', @p0, @p1, '1', @p2, @p3, @p4, @p5, @p6, 1, 3, @p1)"
        Sql(jy, chart, Ymd, "MED1", "타이레놀", "03", "10", "W")
        Sql(jy, chart, Ymd, "TRT1", "드레싱", "08", "", "")
        Sql(jy, chart, Ymd, "", "절대안정", "", "", "")
        Dim ch = $"INSERT INTO cs2002.ch{Ym} (ch_saup, ch_weibgu, ch_chart, ch_ymd, ch_yuhyung, ch_gubun, ch_yscode, ch_myung, ch_values, ch_jungsang) VALUES ('01', '1', @p0, @p1, '1', @p2, @p3, @p4, @p5, '70-110')"
        Sql(ch, chart, Ymd, "03", "LAB1", "혈당", "120")
        Sql(ch, chart, Ymd, "05", "XR1", "Chest PA", "")
        Sql("INSERT INTO cs2002.odr (or_saup, or_gubun, or_code, or_chart, or_ibymd, or_ymd, or_eymd, or_myung, or_ilto, or_haesu) VALUES ('01', 'C', 'PRN1', @p0, @p1, @p2, @p2, '진통제 PRN', 1, 1)", chart, Ibymd, Ymd)
        Sql("INSERT INTO cs2002.breport (bre_saup, bre_weibgu, bre_code, bre_chart, bre_ymd, bre_myung, bre_result) VALUES ('01', '1', 'XR1', @p0, @p1, 'Chest PA', '정상 소견')", chart, Ymd)
        Dim f = OpenKardex()
        ' Selects the tab, lets the form reload, and joins the non-blank cells of one column of
        ' the named sheet. For example, the medication tab yields "Medicine,타이레놀": the Medicine
        ' cell plus the drug name.
        Dim shown = Function(tab As DevComponents.DotNetBar.TabItem, sheet As String, tag As String)
                        Ui(Sub() f.tabData2.SelectedTab = tab)
                        Pump(100)
                        Return String.Join(",", Cells(Ui(Function() f.sprData2.Sheets(sheet)), tag).Where(Function(x) x <> ""))
                    End Function
        Assert.Equal("Medicine,타이레놀", shown(f.tabi투약주사기록, "투약_주사기록", "명칭"))
        Assert.Equal("120", shown(f.tabi검사기록, "검사기록", "결과"))
        Assert.Equal("Chest PA", shown(f.tabiXray, "Xray", "명칭"))
        Assert.Equal("드레싱", shown(f.tabi처치기록, "처치기록", "명칭"))
        Assert.Equal("진통제 PRN", shown(f.tabiPRN처방, "PRN처방", "명칭"))
        Assert.Equal("절대안정", shown(f.tabi처방지시오더, "처방지시오더", "명칭"))
        Assert.Equal("정상 소견", shown(Ctl(Of DevComponents.DotNetBar.TabItem)(f, "tabi판독결과"), "판독결과", "판독결과"))
    End Sub

    <Fact>
    Public Sub WritesABundleOfPhrasesIntoANursingRecordAndSavesIt()
        Patient(chart)
        ' The phrase name contains the chart, so the bundle dialog item can be picked out uniquely
        ' by it.
        Sql("INSERT INTO cs2002.cc (cc_gubun, cc_code, cc_bunryu, cc_myung, cc_etc1) VALUES ('07', @p0, '체위', @p1, '1')", chart, "체위변경 " & chart)
        Dim f = OpenKardex()
        Click(Ctl(Of Control)(f, "btnNurseRecords"))
        WithDialog(Sub() Click(Ctl(Of Control)(f, "btnNRbundle")), "상용구 묶음",
                   Sub(dlg) Ui(Sub()
                                   Dim list = AllOf(dlg).OfType(Of CheckedListBox)().First()
                                   ' Checks the first list item whose text contains the chart
                                   ' before accepting, so only that phrase is written into the
                                   ' record.
                                   list.SetItemChecked(Enumerable.Range(0, list.Items.Count).First(Function(i) list.Items(i).ToString().Contains(chart)), True)
                                   dlg.AcceptButton.PerformClick()
                               End Sub))
        Click(Ctl(Of Control)(f, "btnNRsave"))
        Assert.Equal($"{Ymd}|체위변경 {chart}|NURSE", Scalar("SELECT CONCAT_WS('|', ns_ymd, ns_neyong1, ns_username) FROM cs2002.ns WHERE ns_chart = @p0", chart))
        Click(Ctl(Of Control)(f, "btnExitNR"))
        ' The grid still holds the saved line after the record screen is left. The new-row
        ' placeholder is skipped.
        Assert.Equal("체위변경 " & chart, Ui(Function() String.Join(",", Ctl(Of ComPublic.RecordScreen)(f, "frmNurseRecords").Rec.Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("neyong1").Value & ""))))
    End Sub

    <Fact>
    Public Sub ShowsTheVitalsDietObservationAndIntakeOutputTabs()
        Patient(chart)
        Sql("INSERT INTO cs2002.vs (vs_saup, vs_chart, vs_ibymd, vs_ymd, vs_time, vs_maekbak, vs_urine, vs_dc) VALUES ('01', @p0, @p1, @p2, '0900', '82', '350', '')", chart, Ibymd, Ymd)
        Sql("INSERT INTO cs2002.besiklist (bl_chart, bl_ymd, bl_b_chk, bl_b_name) VALUES (@p0, @p1, '1', '일반식')", chart, Ymd)
        Sql("INSERT INTO cs2002.nstpr (ntpr_chart, ntpr_ymd, ntpr_breakfirst1) VALUES (@p0, @p1, '죽')", chart, Ymd)
        ' Clears any stored observation-item choice so the diet observation sheet shows its
        ' default rows.
        ResetObservationItems()
        Dim f = OpenKardex()
        Dim tabTo = Sub(tab As DevComponents.DotNetBar.TabItem)
                        Ui(Sub() f.tab간호기록.SelectedTab = tab)
                        Pump(100)
                    End Sub
        ' Joins one column of the named record screen's grid over its real rows, skipping the
        ' new-row placeholder.
        Dim grid = Function(name As String, col As String) Ui(Function() String.Join(",", Ctl(Of ComPublic.RecordScreen)(f, name).Rec.Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(col).Value & "")))
        tabTo(f.tabi바이탈사인)
        Assert.Equal("82", grid("frmVital", "maekbak"))
        tabTo(f.tabi식이)
        Assert.Equal({"일반식"}, Cells(Ui(Function() f.spr식이.Sheets("식이")), "식이b").Select(Function(x) Trim(x)))
        tabTo(f.tabi식이임상관찰)
        ' With the default item choice, the breakfast value sits in row 2 of the observation
        ' sheet.
        Assert.Equal("죽", Ui(Function() f.spr식이임상관찰.Sheets("식이(임상관찰)").Cells(2, 0).Value & ""))
        tabTo(f.tabiIOSheet)
        Assert.Equal("350", grid("frmIOSheet", "urine"))
    End Sub

    Private Sub ResetObservationItems()
        ' A new MySettings instance is changed and saved, so later form loads and reads see the
        ' cleared choice, not only this instance.
        Ui(Sub()
               Dim s As New lannoLia.My.MySettings
               s.kardex_nstprNum = ""
               s.Save()
           End Sub)
    End Sub

    <Fact>
    Public Sub ShowsTheObservationItemsChosenInTheChoiceWindow()
        Patient(chart)
        Sql("INSERT INTO cs2002.nstpr (ntpr_chart, ntpr_ymd, ntpr_breakfirst1, ntpr_glucosetime1, ntpr_glucose1) VALUES (@p0, @p1, '죽', '930', '135')", chart, Ymd)
        ResetObservationItems()
        Try
            Dim f = OpenKardex()
            Ui(Sub() f.tab간호기록.SelectedTab = f.tabi식이임상관찰)
            WithDialog(Sub() Click(Ctl(Of Control)(f, "btnNstprHM")), "임상관찰 항목선택",
                       Sub(dlg) Ui(Sub()
                                       Dim d = DirectCast(dlg, frmNstrpHMChoice)
                                       ' Checks the second item; Glucose(BST) is listed second in
                                       ' the stored string checked below.
                                       d.ChkListBox.Items(1).CheckState = CheckState.Checked
                                       d.btnSave.PerformClick()
                                   End Sub))
            ' The choice is stored as index:name:state entries in item order, so both the checked
            ' and unchecked items are kept.
            Assert.StartsWith("1:식사:Checked 2:Glucose(BST):Checked 3:Insulin(인슐린):Unchecked", Ui(Function() New lannoLia.My.MySettings().kardex_nstprNum))
            Assert.True(TakesInput(f))
            Dim sv = Ui(Function() f.spr식이임상관찰.Sheets("임상관찰"))
            ' With glucose added, rows 5 and 6 show its time, with 930 shown as 09:30, and its
            ' value next to the breakfast row.
            Assert.Equal("죽|09:30|135", Ui(Function() sv.Cells(2, 0).Value & "|" & sv.Cells(5, 0).Value & "|" & sv.Cells(6, 0).Value))
        Finally
            ' Runs even when an assert fails, so other tests do not inherit the glucose choice.
            ResetObservationItems()
        End Try
    End Sub

    <Fact>
    Public Sub DoubleClickingAPatientShowsTheirPastRemarks()
        Dim none = chart & "N"
        Patient(chart) : Patient(none)
        Note(Day(-1), "D", "어제 낮 비고")
        Note(Day(-1), "N", "어제 밤 비고")
        Dim f = OpenKardex(False)
        PatientClick(f, chart, twice:=True)
        Dim h = Ui(Function() Application.OpenForms.OfType(Of frmKardexHistory)().Single())
        ' The history window lists each note after its shift label. Yesterday's night note comes
        ' before the day note of the same date.
        Assert.Equal({"Night", "어제 밤 비고", "Day", "어제 낮 비고"}, Cells(Ui(Function() h.sprKardex.Sheets(0)), "비고"))
        Assert.Equal(Format(Date.Today.AddDays(-1), "yyyy-MM-dd"), Cells(Ui(Function() h.sprKardex.Sheets(0)), "작성일자")(0))
        ' A patient with no notes gets a message instead of the window.
        PatientClick(f, none, twice:=True)
        Assert.Contains(Messages, Function(m) m.Contains("비고 과거력이 없습니다"))
    End Sub

    <Fact>
    Public Sub SavesAndClearsTheLayoutAndKeepsTheSpreadFontSize()
        Patient(chart)
        Dim f = OpenKardex()
        Click(Ctl(Of Control)(f, "btnSetting"))
        Dim ks = Ctl(Of KardexSettingControl)(f, "KardexSettingControl1")
        Dim old = cspModCommon.SettingsInt.KardexFontSize
        Try
            Click(ks.btnLayoutSave)
            ' Saving the layout stores a non-empty Size_Kardex, and clearing sets it back to
            ' Nothing.
            Assert.True(Ui(Function() New lannoLia.My.MySettings().Size_Kardex?.Count > 0))
            Click(ks.btnLayoutClear)
            Assert.Null(Ui(Function() New lannoLia.My.MySettings().Size_Kardex))
            Assert.Contains(Messages, Function(m) m.Contains("화면을 저장하였습니다"))
            ' The font size chosen in the settings panel is written straight to KardexFontSize.
            ' Finally puts the old value back for other tests.
            Ui(Sub() ks.SpreadSizeControl1.FontSize = 13)
            Assert.Equal(13, cspModCommon.SettingsInt.KardexFontSize)
        Finally
            cspModCommon.SettingsInt.KardexFontSize = old
        End Try
    End Sub
    <Fact>
    Public Sub SaveRefusesAnEmptyNoteButKeepsATypedOperation()
        Patient(chart)
        Dim f = OpenKardex()
        ' With no note typed, the save is refused with a message and no kardex row is written.
        Click(f.btnReSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장할 내용이 없습니다"))
        Assert.Equal("", Saved("kar_bigo"))
        Ui(Sub()
               Dim sv = f.sprInfo.Sheets(0)
               ' A surgery date typed into the header three days back is saved to the po table
               ' even though the note stays empty. POD then shows 3: today minus that date.
               sv.Cells(0, sv.Columns("수술일자").Index).Value = Format(Date.Today.AddDays(-3), "yyyy-MM-dd")
               sv.Cells(0, sv.Columns("수술명").Index).Value = "충수절제술"
           End Sub)
        Click(f.btnReSave)
        Assert.Equal($"01|{Day(-3)}|충수절제술|NURSE", Scalar("SELECT CONCAT_WS('|', po_saup, po_ymd, po_memo, po_username) FROM cs2002.po WHERE po_chart = @p0 AND po_dc <> '1'", chart))
        Assert.Equal("", Saved("kar_bigo"))
        Assert.Equal("3|충수절제술", Info(f, "POD") & "|" & Info(f, "수술명"))
    End Sub

    <Fact>
    Public Sub DeleteButtonRemovesTheShiftsNoteOnlyWhenConfirmed()
        Patient(chart)
        Note(Ymd, "D", "낮 비고")
        Note(Ymd, "N", "밤 비고")
        Dim f = OpenKardex()
        Shift(f, 0)
        ' Answer No declines the delete confirmation. Finally restores Yes so the later deletes
        ' here and in other tests are confirmed.
        Answer = DialogResult.No
        Try
            Click(f.btnDelete)
        Finally
            Answer = DialogResult.Yes
        End Try
        Assert.Equal($"{Ymd}|D|낮 비고 {Ymd}|N|밤 비고", Saved("kar_ymd, kar_shift, kar_bigo"))
        Click(f.btnDelete)
        Assert.Equal($"{Ymd}|N|밤 비고", Saved("kar_ymd, kar_shift, kar_bigo"))
        ' After deleting the day note the box is empty, but Chk stays True because the night note
        ' of the same date remains.
        Assert.Equal("|True", TextOf(f, "txtBigo") & "|" & Ui(Function() f.sprIb.Sheets(0).Cells(ListRow(f, chart), 0).Value & ""))
        Messages.Clear()
        Click(f.btnDelete)
        ' With the shift's note already gone, the delete button only shows a message.
        Assert.Contains(Messages, Function(m) m.Contains("삭제할 비고가 없습니다"))
    End Sub

    <Fact>
    Public Sub ChangingTheDateReopensThePatientOrClosesThemWhenNotAdmitted()
        Patient(chart)
        Note(Day(-1), "D", "어제 비고")
        Dim f = OpenKardex()
        Shift(f, 0)
        Dim dti = Ctl(Of DevComponents.Editors.DateTimeAdv.DateTimeInput)(f, "dtiYmd")
        ' Moving the list date to yesterday keeps the same patient open and loads that date's
        ' day-shift note.
        Ui(Sub() dti.Value = Date.Today.AddDays(-1))
        Assert.Equal(chart & "|어제 비고", Info(f, "차트번호") & "|" & TextOf(f, "txtBigo"))
        ' Before the admission date the patient is not admitted, so the header is cleared.
        Ui(Sub() dti.Value = #2026-11-30#)
        Assert.Equal("", Info(f, "차트번호"))
    End Sub

    <Fact>
    Public Sub ClickingOrEnteringAPatientOpensThemButTheOpenOneKeepsWhatIsTyped()
        Dim other = chart & "O"
        Patient(chart) : Patient(other)
        Dim f = OpenKardex()
        Dim bigo = Ctl(Of Control)(f, "txtBigo")
        Ui(Sub() bigo.Text = "쓰는 중")
        PatientClick(f, chart)
        ' Clicking the patient who is already open does not reload, so text being typed survives.
        Assert.Equal("쓰는 중", TextOf(f, "txtBigo"))
        PatientClick(f, other)
        Assert.Equal(other & "|", Info(f, "차트번호") & "|" & Ui(Function() bigo.Text))
        Ui(Sub()
               f.sprIb.Sheets(0).SetActiveCell(ListRow(f, chart), 0)
               ' OnKeyDown is protected, so reflection is used to send Enter, which opens the
               ' patient on the active row.
               f.sprIb.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.sprIb, {New KeyEventArgs(Keys.Enter)})
           End Sub)
        Assert.Equal(chart, Info(f, "차트번호"))
    End Sub

    <Fact>
    Public Sub CtrlSInTheHistoryBoxReSavesTheNote()
        Patient(chart)
        Dim f = OpenKardex()
        Shift(f, 0)
        Ui(Sub()
               f.txtHistory.Text = "당뇨"
               ' Ctrl+S in the history box saves the note like the resave button and leaves the
               ' patient open, unlike btnSave.
               f.txtHistory.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtHistory, {New KeyEventArgs(Keys.Control Or Keys.S)})
           End Sub)
        Pump(100)
        Assert.Equal($"{Ymd}|D|당뇨", Saved("kar_ymd, kar_shift, kar_history"))
        Assert.Equal(chart, Info(f, "차트번호"))
    End Sub

    <Fact>
    Public Sub TheSecondNoteGridCopiesAndDeletesItsOwnNotes()
        Patient(chart)
        ' The first note has only bigo2 and the second only bigo, so the second grid must list
        ' just the first.
        Note(Day(-1), "D", "", "어제 비고2")
        Note(Day(-2), "D", "그제 비고", "")
        Dim f = OpenKardex()
        Dim spr2 = Ctl(Of FarPoint.Win.Spread.FpSpread)(f, "sprKardex2")
        Assert.Equal({"어제 비고2"}, Cells(Ui(Function() spr2.Sheets(0)), "비고"))
        ' The second grid's tab page is shown first so clicks on its cells reach it.
        Ui(Sub() Ctl(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1").SelectedTabPage = Ctl(Of DevExpress.XtraTab.XtraTabPage)(f, "XtraTabPage2"))
        Pump(100)
        ClickCell(spr2, 0, 2, twice:=True)
        ClickCell(spr2, 0, 2, MouseButtons.Right)
        Ui(Sub() f.ctmsBigo2.Hide())
        Ui(Sub() f.tsmiCopy과거력2.PerformClick())
        Assert.Equal("어제 비고2|어제 비고2", TextOf(f, "txtBigo2") & "|" & Ui(Function() f.txtHistory.Text))
        Ui(Sub() f.비고삭제2ToolStripMenuItem.PerformClick())
        ' Deleting from the second grid removes that note's whole row, leaving only the older one.
        Assert.Equal($"{Day(-2)}|그제 비고", Saved("kar_ymd, kar_bigo"))
    End Sub

    <Fact>
    Public Sub OrderPeriodMustStartBeforeItEndsAndPrnsStillRunningCanBeIncluded()
        Patient(chart)
        ' A PRN running from ten days ago to five days ahead; the default search period does not
        ' list it.
        Sql("INSERT INTO cs2002.odr (or_saup, or_gubun, or_code, or_chart, or_ibymd, or_ymd, or_eymd, or_myung) VALUES ('01', 'C', 'PRN2', @p0, @p1, @p2, @p3, '수면제 PRN')", chart, Ibymd, Day(-10), Day(5))
        Dim f = OpenKardex()
        Ui(Sub() f.tabData2.SelectedTab = f.tabiPRN처방)
        Pump(100)
        Dim names = Function() Cells(Ui(Function() f.sprData2.Sheets("PRN처방")), "명칭")
        Assert.Empty(names())
        ' The still-running option lists PRNs not yet ended regardless of the period.
        Ui(Sub() f.chkPRNNotEnd.Checked = True)
        Assert.Equal({"수면제 PRN"}, names())
        Ui(Sub()
               f.chkPRNNotEnd.Checked = False
               Ctl(Of DevExpress.XtraEditors.DateEdit)(f, "dteSymd").DateTime = Date.Today.AddDays(-10)
           End Sub)
        Click(Ctl(Of Control)(f, "btnSearch2"))
        Assert.Equal({"수면제 PRN"}, names())
        ' A start date after the end date is refused with a message.
        Ui(Sub() Ctl(Of DevExpress.XtraEditors.DateEdit)(f, "dteSymd").DateTime = Date.Today.AddDays(1))
        Click(Ctl(Of Control)(f, "btnSearch2"))
        Assert.Contains(Messages, Function(m) m.Contains("조회 시작일자가 종료일자보다 늦습니다"))
    End Sub

    <Fact>
    Public Sub NursingRecordsNeedAPatient()
        Dim f = OpenKardex(False)
        Click(Ctl(Of Control)(f, "btnNurseRecords"))
        Assert.Contains(Messages, Function(m) m.Contains("환자를 먼저 선택해주세요"))
    End Sub
    <Fact>
    Public Sub TheWardFilterListsPatientsByTheWardTheyAreInOnTheDate()
        Dim moved = chart & "M"
        Patient(chart) : Patient(moved)
        ' A ward-history row from two days ago moves the second patient, so today's list shows
        ' room 203 for them and 101 for chart.
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_jinchal, bsh_bscode) VALUES (@p0, @p1, @p2, '01', '2020203')", moved, Ibymd, Day(-2))
        Dim f = OpenKardex(False)
        Assert.Equal("101|203", Cells(Ui(Function() f.sprIb.Sheets(0)), "병실")(ListRow(f, chart)) & "|" & Cells(Ui(Function() f.sprIb.Sheets(0)), "병실")(ListRow(f, moved)))
        Ui(Sub() Ctl(Of ComboBox)(f, "com_bydong").SelectedValue = "01")
        Assert.Equal({True, False}, {ListRow(f, chart) >= 0, ListRow(f, moved) >= 0})
        Ui(Sub() Ctl(Of ComboBox)(f, "com_bydong2").SelectedValue = "101")
        Assert.Equal({True, False}, {ListRow(f, chart) >= 0, ListRow(f, moved) >= 0})
        ' Three days back is before the move, so both patients are in room 101 and pass the
        ' filters.
        Ui(Sub() Ctl(Of DevComponents.Editors.DateTimeAdv.DateTimeInput)(f, "dtiYmd").Value = Date.Today.AddDays(-3))
        Assert.Equal({True, True}, {ListRow(f, chart) >= 0, ListRow(f, moved) >= 0})
    End Sub

    <Fact>
    Public Sub LabDetailsFlagResultsOutsideTheNormalRangeForThePatientsSexAndAge()
        Patient(chart)
        Ui(Sub()
               For Each t In {"ch" & Ym, "la" & Ym, "gd03"}
                   modCommon.TableCreate(modCommon.myCon, "", "cs2002", t)
               Next
           End Sub)
        Dim code = "L" & chart
        Sql($"INSERT INTO cs2002.ch{Ym} (ch_saup, ch_weibgu, ch_chart, ch_ymd, ch_yuhyung, ch_gubun, ch_yscode, ch_myung) VALUES ('01', '1', @p0, @p1, '1', '03', @p2, '일반화학')", chart, Ymd, code)
        Dim chAuto = Scalar($"SELECT MAX(ch_auto) FROM cs2002.ch{Ym} WHERE ch_chart = @p0", chart)
        ' The sex/age row gives F, 76. The ranges come from the kgs rows in their female columns.
        Sql("INSERT INTO cs2002.gd03 (gd_chart, gd_ymd, gd_sex, gd_nai) VALUES (@p0, @p1, 'F', '76')", chart, Ymd)
        Dim gdAuto = Scalar("SELECT MAX(gd_auto) FROM cs2002.gd03 WHERE gd_chart = @p0", chart)
        ' S4 has a low bound only: a result above it is normal.
        Sql("INSERT INTO cs2002.kgs (gs_code, gs_subcode, gs_malelow, gs_malehigh, gs_femalelow, gs_femalehigh) VALUES (@p0, 'S1', '80', '120', '70', '110'), (@p0, 'S2', '80', '120', '70', '110'), (@p0, 'S4', '3.5', '', '3.5', '')", code)
        ' Linked to the order row by chAuto. Na has la_gdauto 0 and no range row, so only its
        ' la_abnormal flag can mark it.
        Sql($"INSERT INTO cs2002.la{Ym} (la_chart, la_ymd, la_chauto, la_gdauto, la_dup, la_subcode, la_submyung, la_values, la_abnormal) VALUES (@p0, @p1, @p2, @p3, 1, 'S1', 'Glucose', '115', ''), (@p0, @p1, @p2, @p3, 2, 'S2', 'Hb', '60', ''), (@p0, @p1, @p2, 0, 3, 'S3', 'Na', '150', '1'), (@p0, @p1, @p2, @p3, 4, 'S4', 'Alb', '4.2', '')", chart, Ymd, chAuto, gdAuto)
        Dim f = OpenKardex()
        Ui(Sub() f.tabData2.SelectedTab = f.tabi검사기록)
        Pump(100)
        Dim sv = Ui(Function() f.sprData2.Sheets("검사기록"))
        ' Glucose 115 exceeds the female high of 110 (the male high of 120 would pass it) and
        ' shows ▲ in red. Hb 60 is below 70 and shows ▼ in blue. Na is red without an arrow. Alb
        ' 4.2 is above its low-only bound and stays uncolored. The order code shows only on the
        ' first row.
        Assert.Equal({code & "|Glucose|▲115|Red", "|Hb|▼60|Blue", "|Na|150|Red", "|Alb|4.2|0"},
                     Ui(Function() Enumerable.Range(0, sv.RowCount).Select(Function(r) $"{sv.Cells(r, 1).Value}|{sv.Cells(r, 2).Value}|{sv.Cells(r, 3).Value}|{sv.Cells(r, 3).ForeColor.Name}").ToList()))
    End Sub

    <Fact>
    Public Sub ShowsTheLastMonthsRecordsOfTheChosenSheet()
        Patient(chart)
        Dim prog = "INSERT INTO cs2002.progressnote (prog_weibgu, prog_gubun, prog_chart, prog_yuhyung, prog_ymd, prog_progress) VALUES ('1', @p1, @p0, '1', @p2, @p3)"
        Sql(prog, chart, "1", Ymd, "경과 오늘")
        ' Forty days old, so it is not among the records shown.
        Sql(prog, chart, "1", Day(-40), "경과 오래전")
        Sql(prog, chart, "2", Day(-1), "수술 어제")
        Dim f = OpenKardex()
        ' Sheet 0 lists the records inserted with gubun "1", and sheet 1 those with "2".
        Assert.Equal({"경과 오늘"}, Cells(Ui(Function() f.sprRecord.Sheets(0)), "내용"))
        Ui(Sub() f.sprRecord.ActiveSheetIndex = 1)
        Assert.Equal({Format(Date.Today.AddDays(-1), "yyyy-MM-dd") & "|수술 어제"}, Ui(Function() Enumerable.Range(0, f.sprRecord.Sheets(1).RowCount).Select(Function(r) f.sprRecord.Sheets(1).Cells(r, 0).Value & "|" & f.sprRecord.Sheets(1).Cells(r, 1).Value).ToList()))
    End Sub
    <Fact>
    Public Sub PrintsTheSecondNoteGridsHistoryOverItsOwnDates()
        Patient(chart)
        ' A note with only bigo2, so the print range covers just its date.
        Note(Day(-3), "D", "", "비고2만")
        Dim f = OpenKardex()
        Dim spr2 = Ctl(Of FarPoint.Win.Spread.FpSpread)(f, "sprKardex2")
        Ui(Sub() Ctl(Of DevExpress.XtraTab.XtraTabControl)(f, "XtraTabControl1").SelectedTabPage = Ctl(Of DevExpress.XtraTab.XtraTabPage)(f, "XtraTabPage2"))
        Pump(100)
        ClickCell(spr2, 0, 2, MouseButtons.Right)
        Ui(Sub() f.ctmsBigo2.Hide())
        IO.Directory.CreateDirectory(pdfDir)
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(pdfDir, "*.pdf"))
        Ui(Sub() f.tsmi비고출력2.PerformClick())
        Dim d = Format(Date.Today.AddDays(-3), "yyyy-MM-dd")
        ' The PDF's font drops some digit glyphs (2 and 0 at times), so each digit may be missing.
        Assert.Matches(Text.RegularExpressions.Regex.Replace($"{d} ~ {d}", "[0-9]", "(?:$0| ?)"), Printed(before, "비고2 과거력 출력"))
    End Sub

    <Fact>
    Public Sub TheSearchSpanInDaysIsKeptAndSetsTheOrderPeriod()
        Patient(chart)
        ' The span is kept under this settings key. Finally restores the old value so other tests
        ' keep their period.
        Dim old = SettingsBase(Of Integer).GetValue("kardex_searchdays_20230511")
        Try
            Dim f = OpenKardex()
            Ui(Sub() Ctl(Of DevExpress.XtraBars.BarEditItem)(f, "seSearchDays").EditValue = 7)
            Assert.Equal(7, SettingsBase(Of Integer).GetValue("kardex_searchdays_20230511"))
            ' A fresh form reads the stored span, so its start date is seven days before today.
            f = OpenKardex()
            Assert.Equal(Date.Today.AddDays(-7), Ctl(Of DevExpress.XtraEditors.DateEdit)(f, "dteSymd").DateTime.Date)
        Finally
            SettingsBase(Of Integer).SetValue("kardex_searchdays_20230511", old)
        End Try
    End Sub
    <Fact>
    Public Sub TheSearchButtonsArrowSetsTheSearchSpan()
        Patient(chart)
        Dim old = SettingsBase(Of Integer).GetValue("kardex_searchdays_20230511")
        Try
            Dim f = OpenKardex()
            Dim btn = Ctl(Of DevExpress.XtraEditors.DropDownButton)(f, "btnSearch2")
            Ui(Sub() btn.DropDownControl.ShowPopup(btn.PointToScreen(New Point(0, btn.Height))))
            ' The drop-down's popup is held in a private dropDown field, read by reflection to
            ' reach its NumericUpDown.
            Dim shown = Ui(Function() DirectCast(btn.DropDownControl.GetType().GetField("dropDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(btn.DropDownControl), ToolStripDropDown))
            ' Changing the span in the popup writes it straight to the setting without pressing
            ' search.
            Ui(Sub() shown.Items.OfType(Of ToolStripControlHost)().Select(Function(h) h.Control).OfType(Of NumericUpDown)().Single().Value = 12)
            Assert.Equal(12, SettingsBase(Of Integer).GetValue("kardex_searchdays_20230511"))
            Ui(Sub() shown.Close())
        Finally
            SettingsBase(Of Integer).SetValue("kardex_searchdays_20230511", old)
        End Try
    End Sub

    <Fact>
    Public Sub CancelClearsTheOpenPatientAndExitClosesTheScreen()
        Patient(chart)
        Note(Ymd, "D", "낮 비고")
        Note(Day(-1), "D", "어제 비고")
        Dim f = OpenKardex()
        Shift(f, 0)
        ' Cancel clears the header, the note box and the past-note grid, while the form stays
        ' open.
        Click(f.btnCancel)
        Assert.Equal("||0", Info(f, "차트번호") & "|" & TextOf(f, "txtBigo") & "|" & Ui(Function() f.sprKardex.Sheets(0).RowCount))
        ' Exit closes the form, so no frmKardex remains among the open forms.
        Click(f.btnExit)
        Assert.Empty(Ui(Function() Application.OpenForms.OfType(Of frmKardex)().ToList()))
    End Sub
End Class
