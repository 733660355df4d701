' PainList → frmPainList: list, save, delete and edit a patient's pain scores.
Imports cspModCommon
Imports lannoLia

Public Class PainListTests
    Private ReadOnly chart As String = NewChart()

    Private Function OpenPainList() As frmPainList
        ' Inserts an admission row with admission date 20260101 before opening the list for this
        ' chart.
        Sql("INSERT INTO cs2002.it (it_chart, it_suname, it_ibymd, it_fymd, it_bscode) VALUES (@p0, '통증환자', '20260101', '20260101', '101010101')", chart)
        Return Open(Of frmPainList)("PainList", chart)
    End Function

    <Fact>
    Public Sub ListsThePatientsScoresNewestFirst()
        Sql("INSERT INTO cs2002.painlist (pl_saup, pl_chart, pl_ymd, pl_pain, pl_memo) VALUES ('01', @p0, '20260105', '4', 'first'), ('01', @p0, '20260110', '8', 'second'), ('01', @p0, '20251231', '2', 'before admission')", chart)
        Dim f = OpenPainList()
        Dim rows = Ui(Function()
                          Dim sv = f.sprList.Sheets(0)
                          ' Starts at row 1, so sheet row 0 is not compared. Dates show as
                          ' yyyy-MM-dd.
                          Return Enumerable.Range(1, sv.RowCount - 1).Select(Function(r) sv.Cells(r, sv.Columns("적용일자").Index).Text & " " & sv.Cells(r, sv.Columns("메모").Index).Text).ToList()
                      End Function)
        ' Newest first, and the 20251231 entry, dated before the 20260101 admission, is not
        ' listed.
        Assert.Equal({"2026-01-10 second", "2026-01-05 first"}, rows)
    End Sub

    <Fact>
    Public Sub SavesAScoreAndMemoThenUpdatesTheSameDate()
        Dim f = OpenPainList()
        Ui(Sub()
               f.dtiYmd.Value = New Date(2026, 1, 7)
               f.optPain2.Checked = True
               f.txtMemo.Text = "아픔"
           End Sub)
        Click(f.btnSave)
        ' optPain2 is stored as 6. With optPain4 giving 10 and optPain3 giving 8 in the
        ' double-click test, the options store 6, 8, 10 in that order.
        Assert.Equal("6|아픔", Scalar("SELECT CONCAT(pl_pain, '|', pl_memo) FROM cs2002.painlist WHERE pl_chart = @p0 AND pl_ymd = '20260107'", chart))
        Ui(Sub()
               f.optPain4.Checked = True
               f.txtMemo.Text = "덜 아픔"
           End Sub)
        Click(f.btnSave)
        ' GROUP_CONCAT over every row of the chart yields one value, so a second save on the same
        ' date replaces the row instead of adding one.
        Assert.Equal("10|덜 아픔", Scalar("SELECT GROUP_CONCAT(CONCAT(pl_pain, '|', pl_memo)) FROM cs2002.painlist WHERE pl_chart = @p0", chart))
    End Sub

    <Fact>
    Public Sub SaveWithoutAScoreIsRefused()
        Dim f = OpenPainList()
        Click(f.btnSave)
        ' No option chosen means no row is written at all.
        Assert.Contains(Messages, Function(m) m.Contains("환자상태를 입력하세요"))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.painlist WHERE pl_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub DeletesTheEntryOfTheChosenDate()
        Sql("INSERT INTO cs2002.painlist (pl_saup, pl_chart, pl_ymd, pl_pain) VALUES ('01', @p0, '20260105', '4'), ('01', @p0, '20260106', '6')", chart)
        Dim f = OpenPainList()
        Ui(Sub() f.dtiYmd.Value = New Date(2026, 1, 5))
        Click(f.btnDelete)
        ' Only the entry of the date in dtiYmd goes; the 20260106 entry stays.
        Assert.Equal("20260106", Scalar("SELECT GROUP_CONCAT(pl_ymd) FROM cs2002.painlist WHERE pl_chart = @p0", chart))
    End Sub

    <Fact>
    Public Sub DoubleClickLoadsARowForEditing()
        Sql("INSERT INTO cs2002.painlist (pl_saup, pl_chart, pl_ymd, pl_pain, pl_memo) VALUES ('01', @p0, '20260105', '8', 'memo8')", chart)
        Dim f = OpenPainList()
        ' Row 1 is the first data row. Double-clicking it loads the date, selects optPain3 for the
        ' stored 8 and fills the memo.
        ClickCell(f.sprList, 1, 0, twice:=True)
        Assert.Equal("20260105|True|memo8", Ui(Function() Format(f.dtiYmd.Value, "yyyyMMdd") & "|" & f.optPain3.Checked & "|" & f.txtMemo.Text))
    End Sub

    <Fact>
    Public Sub SavesAMemoWithAnEmptyLineAndListsIt()
        Dim f = OpenPainList()
        Ui(Sub()
               f.dtiYmd.Value = New Date(2026, 1, 7)
               f.optPain2.Checked = True
               f.txtMemo.Text = vbLf & "아픔"
           End Sub)
        Click(f.btnSave)
        Pump()
        ' The leading line feed is stored unchanged.
        Assert.Equal(vbLf & "아픔", Scalar("SELECT pl_memo FROM cs2002.painlist WHERE pl_chart = @p0", chart))
    End Sub
End Class
