' CatheterMng → frmCatheterMng with CtlRepository: catheter patients, one patient's insertions and removals, statistics.
Imports lannoLia

Public Class CatheterMngTests
    ''' <summary>
    ''' xUnit builds a new instance of the class for every test, so each test reads NewChart once
    ''' and puts all of its rows under that chart.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()

    ''' <summary>
    ''' Creates one patient: a wj row, an it admission row with station code 1010101, doctor code 01
    ''' and discharge date teymd (empty means not discharged), and a matching ich row. ibymd fills
    ''' both it_ibymd and it_fymd.
    ''' </summary>
    Private Sub Patient(ch As String, Optional teymd As String = "", Optional ibymd As String = "20261201")
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_jumin) VALUES (@p0, '도뇨환자', '5001011234567')", ch)
        Sql("INSERT INTO cs2002.it (it_chart, it_suname, it_ibymd, it_fymd, it_teymd, it_bscode, it_jinchal) VALUES (@p0, '도뇨환자', @p2, @p2, @p1, '1010101', '01')", ch, teymd, ibymd)
        ' INSERT ... SELECT adds one ich row for each it row of the chart and links it through
        ' it_auto. Call Patient only once per chart, or the second call would copy the first
        ' admission again.
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_chart, ch_ibymd, ch_startymd, ch_kwamok) SELECT it_auto, it_chart, it_ibymd, it_ibymd, '01' FROM cs2002.it WHERE it_chart = @p0", ch)
    End Sub

    ''' <summary>
    ''' ctl_ibymd comes from the chart's latest it_ibymd, so Patient must run first. Insert time is
    ''' always 0900. Remove time is 1000 only when removeYmd is given. For example, Catheter(chart,
    ''' "20261203") stores an empty removal date and an empty removal time.
    ''' </summary>
    Private Sub Catheter(ch As String, insertYmd As String, Optional removeYmd As String = "")
        Sql("INSERT INTO cs2002.catheterlist (ctl_saup, ctl_chart, ctl_ibymd, ctl_jinchal, ctl_suname, ctl_bscode, ctl_insertymd, ctl_inserttime, ctl_removeymd, ctl_removetime) VALUES ('01', @p0, (SELECT MAX(it_ibymd) FROM cs2002.it WHERE it_chart = @p0), '01', '도뇨환자', '1010101', @p1, '0900', @p2, IF(@p2 = '', '', '1000'))", ch, insertYmd, removeYmd)
    End Sub

    ''' <summary>
    ''' Always writes to jinryo01.jy202612 for the class's own chart, so only December 2026 dates
    ''' are meaningful here.
    ''' </summary>
    Private Sub M0060(ymd As String)
        Sql("INSERT INTO jinryo01.jy202612 (jy_saup, jy_chart, jy_ymd, jy_yscode) VALUES ('01', @p0, @p1, 'M0060')", chart, ymd)
    End Sub

    Private Function OpenCatheter(Optional withChart As Boolean = True) As frmCatheterMng
        ' Passing an empty string opens the form with no patient chosen, which the test that picks
        ' from the list needs.
        Return Open(Of frmCatheterMng)("CatheterMng", If(withChart, chart, ""))
    End Function

    ''' <summary>The visible cells of a column, top to bottom.</summary>
    Private Function Column(spr As FarPoint.Win.Spread.FpSpread, name As String) As List(Of String)
        ' Rows hidden by a filter are skipped, so the result matches what a user sees. Row order
        ' is the sheet's current order, so sorting shows up in it.
        Return Ui(Function()
                      Dim sv = spr.ActiveSheet
                      Return Enumerable.Range(0, sv.RowCount).Where(Function(r) sv.Rows(r).Visible).Select(Function(r) sv.Cells(r, sv.Columns(name).Index).Text).ToList()
                  End Function)
    End Function

    ''' <summary>Filters the patient list by a column's header, as a user narrows it, and returns the first row left.</summary>
    Private Function FilterTo(f As frmCatheterMng, column As String, text As String) As Integer
        ' Header row 1 selects the column to filter on, while header row 0 sorts (see the sort
        ' test). Typing into cmbSearch then applies the filter.
        Dim sv = Ui(Function() f.sprAllList.ActiveSheet)
        ClickCell(f.sprAllList, 1, Ui(Function() sv.Columns(column).Index), header:=True)
        Ui(Sub() f.cmbSearch.Text = text)
        ' FirstOrDefault on integers yields 0 when no row is visible, which cannot be told apart
        ' from a real first row.
        Return Ui(Function() Enumerable.Range(0, sv.RowCount).FirstOrDefault(Function(r) sv.Rows(r).Visible))
    End Function

    Private Function Saved(cols As String) As String
        ' Gives one '|'-joined group per live row (ctl_dc <> '1'), ordered by insert date and
        ' separated by spaces, e.g. "20261203 20261210". When no rows remain, GROUP_CONCAT gives
        ' NULL and the & "" turns it into "".
        Return Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {cols}) ORDER BY ctl_insertymd SEPARATOR ' ') FROM cs2002.catheterlist WHERE ctl_chart = @p0 AND ctl_dc <> '1'", chart) & ""
    End Function

    ''' <summary>Clicks an Excel button, types a file into the save dialog's name box, saves, and returns the first sheet's cells.</summary>
    Private Function ExportsToExcel(button As Control) As List(Of String)
        ' The workbook is named after the chart in the temp folder. It is deleted after reading,
        ' so repeated runs start clean.
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), chart & ".xlsx")
        ' The click runs on a separate task so this thread can look for the save dialog while the
        ' click has not yet returned.
        Dim clicking = Threading.Tasks.Task.Run(Sub() Click(button))
        Dim dlg As Form = Nothing
        ' Polls up to 100 times, 100 ms apart (about 10 seconds). It stops early if the click
        ' finished without showing a dialog, and the assert below then fails.
        For i = 1 To 100
            ' The save dialog is recognised as a modal form with an AcceptButton that is not a
            ' message box.
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso d.AcceptButton IsNot Nothing AndAlso Not d.GetType().FullName.Contains("MessageBox")))
            If dlg IsNot Nothing OrElse clicking.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        Ui(Sub()
               ' The file-name box is the combo box whose prefilled text ends in .xlsx. Replacing
               ' its text with the full temp path makes the export land where it is read back.
               AllOf(dlg).OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xlsx")).Text = xlsx
               dlg.AcceptButton.PerformClick()
           End Sub)
        ' Waits up to 30 seconds for the click handler to finish, so the file is fully written
        ' before NPOI opens it.
        Assert.True(clicking.Wait(30000))
        Dim sheet = New NPOI.XSSF.UserModel.XSSFWorkbook(xlsx).GetSheetAt(0)
        IO.File.Delete(xlsx)
        ' LastRowNum is zero-based, hence the +1. Cells are flattened row by row, so the column
        ' headers come first.
        Return Enumerable.Range(0, sheet.LastRowNum + 1).SelectMany(Function(r) sheet.GetRow(r).Cells.Select(Function(c) c.ToString())).ToList()
    End Function

    ''' <summary>
    ''' Depth-first walk that yields each control before its own children, through all nesting
    ''' levels.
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
    Public Sub ListsCathetersInPlaceOnADateAllOrRemovedInAPeriod()
        Dim removed = NewChart()
        Patient(chart) : Patient(removed)
        Catheter(chart, "20261203")
        Catheter(removed, "20261202", "20261205")
        Dim f = OpenCatheter()
        Assert.Contains(chart, Column(f.sprAllList, "차트번호"))
        Assert.DoesNotContain(removed, Column(f.sprAllList, "차트번호"))
        Ui(Sub() f.chk02.Checked = True)
        Assert.Contains(removed, Column(f.sprAllList, "차트번호"))
        Ui(Sub()
               f.chk03.Checked = True
               f.dti_Eymd.Value = #2026-12-06#
               f.dti_Symd.Value = #2026-12-04#
           End Sub)
        ' Only this test's two charts are compared, because rows from other charts may also be
        ' listed.
        Assert.Equal({removed}, Column(f.sprAllList, "차트번호").Where(Function(c) c = removed OrElse c = chart))
    End Sub

    <Fact>
    Public Sub FiltersAndSortsTheListByColumnHeader()
        Dim other = NewChart()
        Patient(chart) : Patient(other)
        Catheter(chart, "20261203") : Catheter(other, "20261204")
        Dim f = OpenCatheter()
        ' Filtering by chart number must leave exactly this chart visible.
        FilterTo(f, "차트번호", chart)
        Assert.Equal({chart}, Column(f.sprAllList, "차트번호"))
        Dim col = Ui(Function() f.sprAllList.ActiveSheet.Columns("차트번호").Index)
        ' Clearing the search text removes the filter before sorting, so both charts take part in
        ' the order check.
        Ui(Sub() f.cmbSearch.Text = "")
        ClickCell(f.sprAllList, 0, col, header:=True)
        Dim charts = Column(f.sprAllList, "차트번호")
        ' The first header click must sort ascending by ordinal string order. The second click
        ' must give exactly the reverse of that captured order.
        Assert.Equal(charts.OrderBy(Function(c) c, StringComparer.Ordinal), charts)
        ClickCell(f.sprAllList, 0, col, header:=True)
        Assert.Equal(charts.AsEnumerable().Reverse(), Column(f.sprAllList, "차트번호"))
    End Sub

    <Fact>
    Public Sub FiltersOnTwoColumnsNarrowTogether()
        Dim other = NewChart()
        Patient(chart) : Patient(other)
        Catheter(chart, "20261203") : Catheter(other, "20261204")
        Dim f = OpenCatheter()
        ' Both patients share the name, so the name filter keeps both. The chart filter then
        ' narrows within that result, showing that filters combine rather than replace each other.
        FilterTo(f, "성명", "도뇨환자")
        FilterTo(f, "차트번호", other)
        Assert.Equal({other}, Column(f.sprAllList, "차트번호"))
    End Sub

    <Fact>
    Public Sub PickingAPatientShowsTheirEntriesAndSavesUnderTheirClinic()
        Patient(chart)
        Catheter(chart, "20261203", "20261205")
        Catheter(chart, "20261208")
        ' Opened without a chart, and with removed catheters included, so the patient can be
        ' reached through the filtered list.
        Dim f = OpenCatheter(False)
        Ui(Sub() f.chk02.Checked = True)
        ' A double-click on the filtered row loads that patient into the labels and into sprList.
        ClickCell(f.sprAllList, FilterTo(f, "차트번호", chart), 0, twice:=True)
        Assert.Equal(chart & "|도뇨환자|1950-01-01", Ui(Function() f.lblChart.Text & "|" & f.lblSuName.Text & "|" & f.lblBirth.Text))
        ' sprList shows the newest insertion first.
        Assert.Equal({"2026-12-08", "2026-12-03"}, Column(f.sprList, "삽입일자"))
        Ui(Sub()
               f.dti_insertYmd.Value = #2026-12-12#
               f.txtiTime.Text = "1400"
           End Sub)
        Click(f.btnSave)
        ' The new row takes saup 01, doctor 01 and admission date 20261201 from the patient's it
        ' row created by Patient.
        Assert.Equal("01|01|20261201", Scalar("SELECT CONCAT_WS('|', ctl_saup, ctl_jinchal, ctl_ibymd) FROM cs2002.catheterlist WHERE ctl_chart = @p0 AND ctl_insertymd = '20261212'", chart))
    End Sub

    <Fact>
    Public Sub SavesAnInsertionAndARemovalWarningWithoutAnM0060Order()
        Patient(chart)
        Dim f = OpenCatheter()
        Ui(Sub()
               f.dti_insertYmd.Value = #2026-12-03#
               f.txtiTime.Text = "0930"
               f.dti_removeYmd.Value = #2026-12-07#
               f.txtrTime.Text = "1815"
           End Sub)
        Click(f.btnSave)
        ' With no M0060 order the warning appears, but the row is still saved, as the next assert
        ' shows.
        Assert.Contains(Messages, Function(m) m.Contains("M0060 처방이 없습니다"))
        Assert.Equal("20261203|0930|20261207|1815|01|01|도뇨환자", Saved("ctl_insertymd, ctl_inserttime, ctl_removeymd, ctl_removetime, ctl_saup, ctl_jinchal, ctl_suname"))
        ' 유지기간 counts both end days: 12-03 through 12-07 is 3, 4, 5, 6, 7, which gives 5. Times
        ' are shown with a colon, while the table stores them without one.
        Assert.Equal({"2026-12-03|09:30|2026-12-07|18:15|5"}, Ui(Function() Enumerable.Range(0, f.sprList.ActiveSheet.RowCount).Select(Function(r) String.Join("|", {"삽입일자", "삽입시간", "제거일자", "제거시간", "유지기간"}.Select(Function(n) f.sprList.ActiveSheet.Cells(r, f.sprList.ActiveSheet.Columns(n).Index).Text))).ToList()))
    End Sub

    <Fact>
    Public Sub ANewInsertionIsSavedUnderTheBusinessOfTheDoctorOnItsDay()
        Patient(chart)
        ' The admission's doctor code becomes 77, and a doctor row for 77 dated 20261201 carries
        ' saup 01. The saved entry must take both values.
        Sql("UPDATE cs2002.it SET it_jinchal = '77' WHERE it_chart = @p0", chart)
        ' INSERT IGNORE lets the setup survive a leftover row. The Finally removes doctor 77 so
        ' later tests do not see it.
        Sql("INSERT IGNORE INTO cs2002.doctor (doctor_saup, doctor_code, doctor_ymd, doctor_myung, doctor_kwamok) VALUES ('01', '77', '20261201', '새의사', '01')")
        Try
            Dim f = OpenCatheter()
            Ui(Sub() f.dti_insertYmd.Value = #2026-12-03#)
            Click(f.btnSave)
            Assert.Equal("01|77", Saved("ctl_saup, ctl_jinchal"))
        Finally
            Sql("DELETE FROM cs2002.doctor WHERE doctor_code = '77'")
        End Try
    End Sub

    <Fact>
    Public Sub SaveRulesM0060OrderAndNoDate()
        Patient(chart)
        Catheter(chart, "20261203")
        ' An M0060 order on the insertion day (12-10) suppresses the warning.
        M0060("20261210")
        Dim f = OpenCatheter()
        Ui(Sub() f.dti_insertYmd.Value = #2026-12-10#)
        Click(f.btnSave)
        Assert.DoesNotContain(Messages, Function(m) m.Contains("M0060 처방이 없습니다"))
        Assert.Equal("20261203 20261210", Saved("ctl_insertymd"))
        Messages.Clear()
        ' btnInputDel clears the insertion date. Saving must then be refused with a message and
        ' add no row, so the saved list stays unchanged.
        Click(f.btnInputDel)
        Click(f.btnSave)
        Assert.Contains(Messages, Function(m) m.Contains("삽입일자를 입력해 주세요"))
        Assert.Equal("20261203 20261210", Saved("ctl_insertymd"))
    End Sub

    <Fact>
    Public Sub TimeBoxesFormatHoursAndRefuseImpossibleTimes()
        Patient(chart)
        Dim f = OpenCatheter()
        Ui(Sub()
               ' "09" is expanded to 09:00 and "1830" becomes 18:30.
               f.txtiTime.Text = "09"
               f.txtrTime.Text = "1830"
           End Sub)
        Assert.Equal("09:00|18:30", Ui(Function() f.txtiTime.Text & "|" & f.txtrTime.Text))
        Ui(Sub()
               ' An hour above 24 or a minute above 59 empties the box and shows a message naming
               ' the limit.
               f.txtiTime.Text = "2500"
               f.txtrTime.Text = "0975"
           End Sub)
        Assert.Equal("|", Ui(Function() f.txtiTime.Text & "|" & f.txtrTime.Text))
        Assert.Contains(Messages, Function(m) m.Contains("최대 24시"))
        Assert.Contains(Messages, Function(m) m.Contains("최대 59분"))
    End Sub

    <Fact>
    Public Sub EditsAnEntryChosenFromThePatientsList()
        Patient(chart)
        Catheter(chart, "20261203")
        Dim f = OpenCatheter()
        ' A double-click loads the entry into the editors. Saving then updates that row instead of
        ' adding one, so Saved still returns a single row.
        ClickCell(f.sprList, 0, 0, twice:=True)
        Assert.Equal("2026-12-03|09:00", Ui(Function() f.dti_insertYmd.Value.ToString("yyyy-MM-dd") & "|" & f.txtiTime.Text))
        Ui(Sub()
               f.dti_removeYmd.Value = #2026-12-09#
               f.txtrTime.Text = "1100"
           End Sub)
        Click(f.btnSave)
        Assert.Equal("20261203|0900|20261209|1100", Saved("ctl_insertymd, ctl_inserttime, ctl_removeymd, ctl_removetime"))
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedRowsByButton()
        Patient(chart)
        Catheter(chart, "20261203", "20261204") : Catheter(chart, "20261206", "20261207") : Catheter(chart, "20261209")
        Dim f = OpenCatheter()
        ' AddSelection(1, 0, 2, 1) selects rows 1 and 2 (zero-based). The list is newest first, so
        ' these are 12-06 and 12-03. The message counts from 1, hence "2행부터 3 행까지", and only
        ' 20261209 is left.
        Ui(Sub() f.sprList.ActiveSheet.AddSelection(1, 0, 2, 1))
        Click(f.btnDel)
        Assert.Contains(Messages, Function(m) m.Contains("2행부터 3 행까지"))
        Assert.Equal("20261209", Saved("ctl_insertymd"))
        ' Deleted rows stay in the table with ctl_dc = '1' and the deleting user in ctl_dcuser.
        Assert.Equal("NURSE", Scalar("SELECT MAX(ctl_dcuser) FROM cs2002.catheterlist WHERE ctl_chart = @p0 AND ctl_dc = '1'", chart))
        Assert.Equal({"2026-12-09"}, Column(f.sprList, "삽입일자"))
    End Sub

    <Fact>
    Public Sub DeletesByMenuOrDeleteKeyOnlyWhenConfirmed()
        Patient(chart)
        Catheter(chart, "20261203") : Catheter(chart, "20261206")
        Dim f = OpenCatheter()
        ' Answering No to the confirmation must leave both rows. The Finally restores Yes for the
        ' rest of the test and for other tests.
        Answer = DialogResult.No
        Try
            Ui(Sub() f.sprList.ActiveSheet.AddSelection(0, 0, 1, 1))
            Click(f.btnDel)
        Finally
            Answer = DialogResult.Yes
        End Try
        Assert.Equal("20261203 20261206", Saved("ctl_insertymd"))
        Ui(Sub() f.sprList.ActiveSheet.AddSelection(0, 0, 1, 1))
        ' Row 0 is the newest entry (12-06), so deleting it through the menu leaves 20261203.
        Ui(Sub() f.삭제ToolStripMenuItem.PerformClick())
        Assert.Equal("20261203", Saved("ctl_insertymd"))
        Ui(Sub()
               f.sprList.ActiveSheet.AddSelection(0, 0, 1, 1)
               ' OnKeyDown is protected, so reflection calls it to send the Delete key. Afterwards
               ' no live row is left and Saved returns "".
               f.sprList.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.sprList, {New KeyEventArgs(Keys.Delete)})
           End Sub)
        Assert.Equal("", Saved("ctl_insertymd"))
    End Sub

    <Fact>
    Public Sub ClearsTheInputs()
        Patient(chart)
        Catheter(chart, "20261203", "20261205")
        Dim f = OpenCatheter()
        ClickCell(f.sprList, 0, 0, twice:=True)
        ' btnRemovetimeDel clears only the removal time.
        Click(f.btnRemovetimeDel)
        Assert.Equal("", Ui(Function() f.txtrTime.Text))
        Click(f.btnCancel)
        ' After Cancel the entry id label and both time boxes are empty, the insertion date is
        ' today, and the removal date is unset.
        Assert.Equal($"|||{Today:yyyyMMdd}|True", Ui(Function() f.lblAuto.Text & "|" & f.txtiTime.Text & "|" & f.txtrTime.Text & "|" & f.dti_insertYmd.Value.ToString("yyyyMMdd") & "|" & (f.dti_removeYmd.Value = Nothing)))
    End Sub

    <Fact>
    Public Sub CountsUsageDaysAgainstStayDaysForAPeriod()
        ' Old 2025 entries are removed so the total row covers only this test's data.
        Sql("DELETE FROM cs2002.catheterlist WHERE ctl_insertymd LIKE '2025%'")
        Dim other = chart & "B"
        ' The first chart is admitted on 06-01 and discharged on 06-10. The second chart has no
        ' discharge date.
        Patient(chart, "20250610", ibymd:="20250601") : Patient(other, ibymd:="20250601")
        Catheter(chart, "20250603", "20250605") : Catheter(chart, "20250608")
        Catheter(other, "20250530")
        Dim f = OpenCatheter()
        Ui(Sub()
               f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
               f.dtiTongSymd.Value = #2025-06-01#
               f.dtiTongEymd.Value = #2025-06-12#
           End Sub)
        Click(f.btnSearchTong)
        Dim rows = Ui(Function()
                          Dim sv = f.sprTongList.ActiveSheet
                          ' Value is read instead of Text, and & "" turns empty cells into "".
                          Return Enumerable.Range(0, sv.RowCount).Select(Function(r) String.Join("|", {"차트번호", "퇴원일자", "삽입일자", "제거일자", "사용일수", "총재원일수", "사용률"}.Select(Function(n) sv.Cells(r, sv.Columns(n).Index).Value & ""))).ToList()
                      End Function)
        ' An in-place catheter counts up to today; Totaldays is the sum of the chart's days.
        Dim today = Format(Now, "yyyy-MM-dd")
        ' Usage days count both ends and are clipped to the period 06-01..06-12: 06-03..06-05
        ' gives 3, 06-08..06-12 gives 5, and 05-30..06-12 gives 12. The rate is usage divided by
        ' total, e.g. 3/8 = 0.375. The total row sums to 3+5+12 = 20 and 8+8+12 = 28.
        Assert.Equal({$"{chart}|2025-06-10|2025-06-03|2025-06-05|3|8|0.375", $"{chart}|2025-06-10|2025-06-08|{today}|5|8|0.625", $"{other}||2025-05-30|{today}|12|12|1", $"[ 총 계 ]||||20|28|{20 / 28}"}, rows)
    End Sub

    <Fact>
    Public Sub DischargedPatientsLeaveTheInPlaceList()
        Dim later = NewChart()
        Patient(chart, "20261206") : Patient(later, "20261220")
        Catheter(chart, "20261203") : Catheter(later, "20261203")
        Dim f = OpenCatheter()
        ' On 12-15 the patient discharged on 12-06 is gone, while the one discharged on 12-20 is
        ' still listed. Moving back to 12-05 brings the first patient back.
        Ui(Sub() f.dtp_ymd.Value = #2026-12-15#)
        Dim listed = Column(f.sprAllList, "차트번호")
        Assert.Contains(later, listed)
        Assert.DoesNotContain(chart, listed)
        Ui(Sub() f.dtp_ymd.Value = #2026-12-05#)
        Assert.Contains(chart, Column(f.sprAllList, "차트번호"))
    End Sub

    <Fact>
    Public Sub PrintsAndExportsThePatientListTheSinglePatientListAndTheStatistics()
        Patient(chart)
        Catheter(chart, "20261203", "20261205")
        Dim f = OpenCatheter()
        Ui(Sub() f.chk02.Checked = True)
        FilterTo(f, "차트번호", chart)
        ' Files present before the prints are recorded once, so each Printed call can find the
        ' PDFs created after that point.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(pdfDir, "*.pdf"))
        Click(f.btnListPrint)
        Assert.Contains("도뇨환자", Printed(before, "전체환자 리스트"))
        Click(f.btnPrint)
        Assert.Contains("도뇨환자", Printed(before, "개별환자 리스트"))
        ' The patient-list export includes removed catheters, so the removal date 2026-12-05 must
        ' appear.
        Assert.Contains("2026-12-05", ExportsToExcel(f.btnListExcel))
        Assert.Contains("도뇨환자", ExportsToExcel(f.btnExcel))
        Ui(Sub()
               f.XtraTabControl1.SelectedTabPage = f.XtraTabPage2
               f.dtiTongSymd.Value = #2026-12-01#
               f.dtiTongEymd.Value = #2026-12-10#
           End Sub)
        Click(f.btnSearchTong)
        Click(f.btnTongPrint)
        Assert.Contains("2026-12-01 ~ 2026-12-10", Printed(before, "사용통계"))
        ' Each of the three prints must report completion once.
        Assert.Equal(3, Messages.Where(Function(m) m.Contains("출력이 완료되었습니다")).Count())
        Assert.Contains("[ 총 계 ]", ExportsToExcel(f.btnTongExcel))
    End Sub

    <Fact>
    Public Sub WardFilterKeepsThePatientsOfTheChosenStation()
        Dim elsewhere = NewChart()
        Patient(chart) : Patient(elsewhere)
        ' The second patient's station code becomes 9990101, while the first keeps 1010101.
        Sql("UPDATE cs2002.it SET it_bscode = '9990101' WHERE it_chart = @p0", elsewhere)
        Catheter(chart, "20261203") : Catheter(elsewhere, "20261203")
        Dim f = OpenCatheter()
        ' Item 1 of cmbBs is "01 1병동". Choosing it must keep only patients of that station.
        Ui(Sub() f.cmbBs.SelectedIndex = 1)
        Assert.Equal("01 1병동", Ui(Function() f.cmbBs.Text))
        Assert.Contains(chart, Column(f.sprAllList, "차트번호"))
        Assert.DoesNotContain(elsewhere, Column(f.sprAllList, "차트번호"))
    End Sub

    <Fact>
    Public Sub PatientListExcelStartsWithTheColumnNames()
        Patient(chart)
        Catheter(chart, "20261203")
        Dim f = OpenCatheter()
        ' The first two cells of the export's first row must be the column headers.
        Assert.Equal({"차트번호", "성명"}, ExportsToExcel(f.btnListExcel).Take(2))
    End Sub
End Class
