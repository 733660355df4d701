' BatchVitalSign → frmBatchVitalSign: the ward's patients and their readings at a batch time, saving, saving anew,
' deleting a batch, clearing cells, printing and choosing columns.
Imports cspModCommon
Imports lannoLia

Public Class BatchVitalSignTests
    Private ReadOnly chart As String = NewChart()
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")

    ' An inpatient of ward 101; the name is the chart so the row can be found.
    Private Sub Patient(Optional c As String = Nothing)
        c = If(c, chart)
        ' it_suname is the chart itself, so RowOf can find a patient through the 수진자명 column.
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun, it_jinchal, it_sex, it_birthday) VALUES ('01', @p0, @p0, '20260101', '20260101', '1010101', '1', '01', 'F', '19500101')", c)
        Dim itAuto = Scalar("SELECT MAX(it_auto) FROM cs2002.it WHERE it_chart = @p0", c)
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_jabo, ch_kwamok, ch_startymd) VALUES (@p0, '01', @p1, '20260101', '04', '0', '01', '20260101')", itAuto, c)
    End Sub

    ' A batch reading (vs_etc1 '1') of the chart.
    Private Sub Reading(time As String, Optional day As String = Nothing, Optional c As String = Nothing, Optional hulap2 As String = "130", Optional cheon As String = "")
        ' Each reading gets vs_etc1 '1', vs_etc4 "메모" and vs_dc '0'; hulap2 and cheon are what
        ' tests vary, and the fixed 80 and 72 show up as 혈압(저) and 맥박.
        Sql("INSERT INTO cs2002.vs (vs_saup, vs_chart, vs_ibymd, vs_ymd, vs_time, vs_bscode, vs_hulap2, vs_hulap1, vs_maekbak, vs_cheon, vs_etc1, vs_etc4, vs_dc) VALUES ('01', @p0, '20260101', @p1, @p2, '1010101', @p3, '80', '72', @p4, '1', '메모', '0')", If(c, chart), If(day, ymd), time, hulap2, cheon)
    End Sub

    Private Function OpenVital() As frmBatchVitalSign
        Return Open(Of frmBatchVitalSign)("BatchVitalSign")
    End Function

    Private Function RowOf(f As frmBatchVitalSign, Optional c As String = Nothing) As Integer
        c = If(c, chart)
        Return Ui(Function()
                      Dim sv = f.sprList.Sheets("조회")
                      ' DefaultIfEmpty(-1) gives -1 when the chart is not listed, where First
                      ' alone would throw.
                      Return Enumerable.Range(0, sv.RowCount).Where(Function(r) sv.Cells(r, sv.Columns("수진자명").Index).Text = c).DefaultIfEmpty(-1).First()
                  End Function)
    End Function

    Private Function Shown(f As frmBatchVitalSign, cols As String(), Optional c As String = Nothing) As String
        Dim r = RowOf(f, c)
        Return Ui(Function() String.Join("|", cols.Select(Function(k) f.sprList.Sheets("조회").Cells(r, f.sprList.Sheets("조회").Columns(k).Index).Text)))
    End Function

    Private Sub SetCell(f As frmBatchVitalSign, col As String, v As String)
        Dim r = RowOf(f)
        Ui(Sub() f.sprList.Sheets("조회").Cells(r, f.sprList.Sheets("조회").Columns(col).Index).Value = v)
    End Sub

    ' Opens the batch-time list as a user does and picks a time ("06:00").
    Private Sub PickTime(f As frmBatchVitalSign, time As String)
        Ui(Sub()
               f.com_hTime.GetType().GetMethod("OnDropDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.com_hTime, {EventArgs.Empty})
               f.com_hTime.SelectedItem = time
           End Sub)
        Pump(100)
    End Sub

    Private Function Vs(cols As String) As String
        ' Readings of the chart come back in insertion order, each as its columns joined by "|",
        ' with rows separated by commas.
        Return CStr(Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {cols}) ORDER BY vs_auto) FROM cs2002.vs WHERE vs_chart = @p0", chart))
    End Function

    Private Function NewPdfs(dir As String, before As HashSet(Of String), n As Integer) As Integer
        Dim c = 0
        ' Waits up to 60 × 500 ms, 30 seconds, for at least n new PDFs and returns how many there
        ' are.
        For i = 1 To 60
            c = IO.Directory.GetFiles(dir, "*.pdf").Count(Function(x) Not before.Contains(x))
            If c >= n Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Return c
    End Function

    <Fact>
    Public Sub ListsTheWardsPatientsAndTheReadingsOfAPickedBatchTime()
        Patient()
        Reading("0600")
        Dim f = OpenVital()
        ' Before a batch time is picked, the row shows only the patient, with empty value and memo
        ' cells, and btnNewSave is hidden.
        Assert.Equal("101|F|76세||", Shown(f, {"병실", "성별", "나이", "혈압(고)", "비고"}))
        Assert.False(Ui(Function() f.btnNewSave.Visible))
        PickTime(f, "06:00")
        ' Picking 06:00 loads the reading into the row: 130/80, pulse 72 and the memo.
        Assert.Equal("130|80|72|메모", Shown(f, {"혈압(고)", "혈압(저)", "맥박", "비고"}))
        Assert.True(Ui(Function() f.btnNewSave.Visible))
    End Sub

    <Fact>
    Public Sub PrefillsTheLastReadingOfTheWeekWhenAsked()
        Dim old = chart & "O"
        Patient() : Patient(old)
        ' The reading three days old falls within the week, and the one eight days old for old
        ' does not.
        Reading("0900", Format(Now.AddDays(-3), "yyyyMMdd"), hulap2:="140", cheon:="36.5")
        Reading("0900", Format(Now.AddDays(-8), "yyyyMMdd"), c:=old, cheon:="37.9")
        Dim f = OpenVital()
        Ui(Sub() f.chk_VsLastList.Checked = True)
        Pump(100)
        Assert.Equal("140|36.5", Shown(f, {"혈압(고)", "체온"}))
        ' Prefilled values are shown in gray.
        Assert.Equal(Drawing.Color.Gray, Ui(Function() f.sprList.Sheets("조회").Cells(RowOf(f), f.sprList.Sheets("조회").Columns("혈압(고)").Index).ForeColor))
        ' old gets nothing because its only reading is older than the week.
        Assert.Equal("|", Shown(f, {"혈압(고)", "체온"}, old))
    End Sub

    <Fact>
    Public Sub SaveInsertsUpdatesAndDeletesEachRowsReading()
        Patient()
        Dim f = OpenVital()
        ' With no batch time picked, the save uses the dtpTime text without its colon, e.g.
        ' "14:25" is stored as "1425".
        Dim time = Ui(Function() f.dtpTime.Text)
        SetCell(f, "혈압(고)", "125")
        Click(f.btn_mSave)
        Assert.Equal($"{Replace(time, ":", "")}|125|1|0|간호사", Vs("vs_time, vs_hulap2, vs_etc1, vs_dc, vs_nurse"))
        ' The save also writes the systolic value into nstpr for the day.
        Assert.Equal("125", Scalar("SELECT ntpr_bphigh1 FROM cs2002.nstpr WHERE ntpr_chart = @p0 AND ntpr_ymd = @p1", chart, ymd))

        ' Picking the saved time reloads it, so the next save updates that reading and no second
        ' row appears.
        PickTime(f, time)
        Assert.Equal("125", Shown(f, {"혈압(고)"}))
        SetCell(f, "맥박", "88")
        Click(f.btn_mSave)
        Assert.Equal("125|88|0", Vs("vs_hulap2, vs_maekbak, vs_dc"))

        PickTime(f, time)
        SetCell(f, "혈압(고)", "")
        SetCell(f, "맥박", "")
        ' Clearing every value and saving marks the reading deleted with vs_dc 1 and empties the
        ' nstpr value.
        Click(f.btn_mSave)
        Assert.Equal("1", Vs("vs_dc"))
        Assert.Equal("", Scalar("SELECT ntpr_bphigh1 FROM cs2002.nstpr WHERE ntpr_chart = @p0 AND ntpr_ymd = @p1", chart, ymd))
    End Sub

    <Fact>
    Public Sub NewSaveStoresTheLoadedBatchAgainAtTheCurrentTime()
        Patient()
        Reading("0600")
        Dim f = OpenVital()
        PickTime(f, "06:00")
        Click(f.btnNewSave)
        ' Vs joins rows with commas, so splitting gives one entry per reading in vs_auto order.
        Dim rows = Vs("vs_time, vs_hulap2, vs_dc").Split(","c)
        Assert.Equal("0600|130|0", rows(0))
        Assert.Equal(2, rows.Length)
        ' The copy has the same values, a four-digit current time and vs_dc 0, and the original
        ' 0600 row remains.
        Assert.Matches("^\d{4}\|130\|0$", rows(1))
        Assert.NotEqual("0600", rows(1).Substring(0, 4))
    End Sub

    <Fact>
    Public Sub DeletesTheLoadedBatchOnlyOnceATimeIsPicked()
        Patient()
        Reading("0600")
        Dim f = OpenVital()
        ' Without a picked time the delete is refused with a message, and the reading keeps vs_dc
        ' 0.
        Click(f.btn_mDelete)
        Assert.Contains(Messages, Function(m) m.Contains("과거력을 선택하시고"))
        Assert.Equal("0", Vs("vs_dc"))
        PickTime(f, "06:00")
        Click(f.btn_mDelete)
        Assert.Equal("1", Vs("vs_dc"))
        ' After deleting, the loaded batch cells are empty.
        Assert.Equal("", Shown(f, {"혈압(고)"}))
    End Sub

    <Fact>
    Public Sub DeleteKeyClearsOnlyTheSelectedValueCells()
        Patient()
        Reading("0600")
        Dim f = OpenVital()
        PickTime(f, "06:00")
        Ui(Sub()
               Dim sv = f.sprList.Sheets("조회")
               ' The selection runs from 수진자명 through 혈압(저); Delete must clear the value cells in
               ' it and leave the name, while 맥박 lies outside it.
               sv.AddSelection(RowOf(f), sv.Columns("수진자명").Index, 1, sv.Columns("혈압(저)").Index - sv.Columns("수진자명").Index + 1)
               f.sprList.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.sprList, {New KeyEventArgs(Keys.Delete)})
           End Sub)
        Assert.Equal(chart & "|||72", Shown(f, {"수진자명", "혈압(고)", "혈압(저)", "맥박"}))
    End Sub

    <Fact>
    Public Sub PrintsTheListAndTheBlankRoundSheet()
        Patient()
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(dir, "*.pdf"))
        Dim f = OpenVital()
        ' btnListPrint fills the "출력" sheet and makes one PDF and btn_mPrint a second, so NewPdfs
        ' counts from the same snapshot, first for 1 and then for 2.
        Click(f.btnListPrint)
        Dim sheet = Ui(Function()
                           Dim pv = f.sprList.Sheets("출력")
                           Return Enumerable.Range(0, pv.RowCount).Select(Function(r) pv.Cells(r, pv.Columns("수진자명").Index).Text).ToList()
                       End Function)
        Assert.Contains(chart, sheet)
        Assert.True(NewPdfs(dir, before, 1) >= 1)
        Click(f.btn_mPrint)
        Assert.True(NewPdfs(dir, before, 2) >= 2)
    End Sub

    <Fact>
    Public Sub ChosenColumnsAreShownAndKeptForTheNextWindow()
        Dim f = OpenVital()
        Try
            Ui(Sub()
                   Dim cl = f.cmbcHangSetting.CheckList
                   ' 맥박 is unchecked, and a Space key-up is then raised on the list to apply the
                   ' choice.
                   cl.SetItemChecked(Enumerable.Range(0, cl.Items.Count).First(Function(i) cl.GetItemText(cl.Items(i)) = "맥박"), False)
                   cl.GetType().GetMethod("OnKeyUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cl, {New KeyEventArgs(Keys.Space)})
               End Sub)
            Assert.False(Ui(Function() f.sprList.Sheets("조회").Columns("맥박").Visible))
            Assert.True(Ui(Function() f.sprList.Sheets("조회").Columns("체온").Visible))
            Dim g = OpenVital()
            ' A second window opened afterwards starts with 맥박 hidden, so the choice outlives the
            ' first form.
            Assert.False(Ui(Function() g.sprList.Sheets("조회").Columns("맥박").Visible))
        Finally
            ' Finally empties vsColumns in the saved settings so that other tests open with the
            ' default columns.
            Dim s As New Global.lannoLia.My.MySettings
            s.vsColumns = ""
            s.Save()
        End Try
    End Sub

    ' Runs a job that shows a modal dialog on a background task, lets answer fill the dialog, presses its OK.
    Private Sub Answering(job As Action, answer As Action(Of Form))
        Dim running = Threading.Tasks.Task.Run(job)
        Dim dlg As Form = Nothing
        For i = 1 To 100
            ' Message boxes are skipped so that a prompt shown before the dialog is not taken for
            ' it; the loop also stops if the job ends without a dialog.
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso Not d.GetType().FullName.Contains("MessageBox")))
            If dlg IsNot Nothing OrElse running.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        Ui(Sub()
               answer(dlg)
               ' Falls back to the first Button found when the dialog has no AcceptButton.
               If dlg.AcceptButton IsNot Nothing Then dlg.AcceptButton.PerformClick() Else AllOf(dlg).OfType(Of Button)().First().PerformClick()
           End Sub)
        Assert.True(running.Wait(30000))
    End Sub

    ''' <summary>
    ''' Depth-first, each control before its own children, so First returns the earliest match in
    ''' that order.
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
    Public Sub RightClickOnAColumnHeaderFillsTheColumnWithTheValueTyped()
        Patient()
        Dim f = OpenVital()
        Dim col = Ui(Function() f.sprList.Sheets("조회").Columns("맥박").Index)
        ' The dialog's first text box gets " 88 " with spaces; every row must then read "88", so
        ' the value is trimmed and applied to the whole column.
        Answering(Sub() ClickCell(f.sprList, 0, col, MouseButtons.Right, header:=True), Sub(d) AllOf(d).OfType(Of TextBox)().First().Text = " 88 ")
        Assert.Equal("88", Shown(f, {"맥박"}))
        Assert.True(Ui(Function() Enumerable.Range(0, f.sprList.Sheets("조회").RowCount).All(Function(r) f.sprList.Sheets("조회").Cells(r, col).Text = "88")))
    End Sub

    <Fact>
    Public Sub ExportsTheListToExcel()
        Patient()
        Dim f = OpenVital()
        Dim xlsx = IO.Path.Combine(IO.Path.GetTempPath(), chart & ".xlsx")
        ' The file name box is the first combo box whose text ends with ".xlsx", and it is pointed
        ' at the temp folder.
        Answering(Sub() Click(f.btn_mExcel), Sub(d) AllOf(d).OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".xlsx")).Text = xlsx)
        Assert.Contains(Messages, Function(m) m.Contains("엑셀파일로 저장하시겠습니까"))
        ' The workbook is loaded before the file is deleted, and the cells of every row are
        ' flattened so that the header and the chart can be looked up.
        Dim sheet = New NPOI.XSSF.UserModel.XSSFWorkbook(xlsx).GetSheetAt(0)
        IO.File.Delete(xlsx)
        Dim cells = Enumerable.Range(0, sheet.LastRowNum + 1).SelectMany(Function(r) sheet.GetRow(r).Cells.Select(Function(c) c.ToString())).ToList()
        Assert.Contains("수진자명", cells)
        Assert.Contains(chart, cells)
    End Sub
End Class
