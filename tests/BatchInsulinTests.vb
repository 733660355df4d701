' BatchInsulin → frmInsulin: today's inpatients with 'R' orders; a double-click shows the orders and 10 days of glucose.
Imports cspModCommon
Imports lannoLia
Imports DevComponents.DotNetBar.SuperGrid

Public Class BatchInsulinTests
    ''' <summary>
    ''' NewChart gives each test its own chart, and every other chart in a test is this one with a
    ''' single letter appended, so the rows a test looks for are always its own.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    Private ReadOnly today As String = Format(Now, "yyyyMMdd")

    ' An admitted patient (it + ich) of ward 101; gubun "2" is discharged, ending on endYmd.
    Private Sub Patient(c As String, Optional kwamok As String = "01", Optional gubun As String = "1", Optional endYmd As String = "")
        ' The admission row is inserted first so that its generated it_auto can be read back and
        ' stored as ch_itauto in the second insert; gubun and endYmd are what the listing test
        ' varies to make a discharged patient.
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun, it_jinchal, it_sex, it_birthday) VALUES ('01', @p0, @p1, '20260101', '20260101', '1010101', @p2, '01', 'F', '19500101')", c, c & "환자", gubun)
        Dim itAuto = Scalar("SELECT MAX(it_auto) FROM cs2002.it WHERE it_chart = @p0", c)
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_jabo, ch_kwamok, ch_startymd, ch_endymd) VALUES (@p0, '01', @p1, '20260101', '04', '1', @p2, '20260101', @p3)", itAuto, c, kwamok, endYmd)
    End Sub

    Private Sub ROrder(c As String, code As String, eymd As String)
        ' Every order is written with or_gubun 'R', starts on 20260101 and ends on eymd; the
        ' listing test passes yesterday as eymd to make an order that no longer runs today.
        Sql("INSERT INTO cs2002.odr (or_saup, or_gubun, or_code, or_chart, or_ibymd, or_ymd, or_eymd, or_myung, or_yongbup) VALUES ('01', 'R', @p0, @p1, '20260101', '20260101', @p2, @p3, 'SC')", code, c, eymd, code & " 인슐린")
    End Sub

    Private Function Listed(f As frmInsulin) As List(Of String)
        ' Returns the CHART cell of every list row, in grid order, blank rows included.
        Return Ui(Function() f.sgc_Insulin_list.PrimaryGrid.Rows.Cast(Of GridRow)().Select(Function(r) CStr(r.Cells("CHART").Value)).ToList())
    End Function

    Private Sub DoubleClick(f As frmInsulin, c As String)
        Ui(Sub()
               Dim g = f.sgc_Insulin_list
               ' FindIndex gives -1 when the chart is not listed, and that -1 is then passed on as
               ' the row index.
               Dim row = g.PrimaryGrid.Rows.Cast(Of GridRow)().ToList().FindIndex(Function(r) CStr(r.Cells("CHART").Value) = c)
               ' The grid's non-public OnCellDoubleClick is invoked through reflection with column
               ' 2 and the found row, in place of a user's double-click on that row.
               g.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(2, row)})
           End Sub)
        Pump(100)
    End Sub

    Private Function Cells(g As GridPanel, cols As String()) As List(Of String)
        ' Rows whose first named column is empty are dropped, so blank rows never count; each kept
        ' row becomes its cells in cols order joined by "|", e.g. {"코드","명칭","용법"} gives
        ' "INS1|INS1 인슐린|SC".
        Return Ui(Function() g.Rows.Cast(Of GridRow)().Where(Function(r) CStr(r.Cells(cols(0)).Value) <> "").Select(Function(r) String.Join("|", cols.Select(Function(c) CStr(r.Cells(c).Value)))).ToList())
    End Function

    <Fact>
    Public Sub ListsTodaysInpatientsWithAnROrderRunningToday()
        ' Each excluded chart differs from the listed one in one way: ended's order ended
        ' yesterday, gone is gubun "2" with a stay that ended yesterday, han is kwamok "80", and
        ' none has no order at all.
        Dim ended = chart & "E", gone = chart & "D", han = chart & "H", none = chart & "N"
        Patient(chart) : ROrder(chart, "R1", today)
        Patient(ended) : ROrder(ended, "R1", Format(Now.AddDays(-1), "yyyyMMdd"))
        Patient(gone, gubun:="2", endYmd:=Format(Now.AddDays(-1), "yyyyMMdd")) : ROrder(gone, "R1", today)
        Patient(han, kwamok:="80") : ROrder(han, "R1", today)
        Patient(none)
        Dim f = Open(Of frmInsulin)("BatchInsulin")
        Dim charts = Listed(f)
        Assert.Contains(chart, charts)
        Assert.DoesNotContain(ended, charts)
        Assert.DoesNotContain(gone, charts)
        Assert.DoesNotContain(han, charts)
        Assert.DoesNotContain(none, charts)
        Dim row = Ui(Function() f.sgc_Insulin_list.PrimaryGrid.Rows.Cast(Of GridRow)().First(Function(r) CStr(r.Cells("CHART").Value) = chart))
        ' The name is the chart plus "환자" as Patient writes it and the sex is the seeded 'F'; the
        ' other two expected values follow from the seeded codes.
        Assert.Equal(chart & "환자|보험|F|김의사", Ui(Function() String.Join("|", {"수진자명", "유형", "성별", "진료실"}.Select(Function(c) CStr(row.Cells(c).Value)))))
    End Sub

    <Fact>
    Public Sub DoubleClickShowsTheOrdersAndTheGlucoseByMealSlot()
        Patient(chart) : ROrder(chart, "INS1", today) : ROrder(chart, "INS2", today)
        ' Two readings share 20260105 with vs_etc2 1 and 3, one sits on 20260106 with vs_etc2 8,
        ' and the 999 reading has vs_etc1 '1' instead of '2'.
        Sql("INSERT INTO cs2002.vs (vs_chart, vs_ymd, vs_etc1, vs_etc2, vs_glucose) VALUES (@p0, '20260105', '2', '1', '120'), (@p0, '20260105', '2', '3', '180'), (@p0, '20260106', '2', '8', '200'), (@p0, '20260106', '1', '2', '999')", chart)
        Dim f = Open(Of frmInsulin)("BatchInsulin")
        DoubleClick(f, chart)
        Assert.Equal({"INS1|INS1 인슐린|SC", "INS2|INS2 인슐린|SC"}, Cells(Ui(Function() f.sgc_Insulin_input.PrimaryGrid), {"코드", "명칭", "용법"}))
        ' Traced: vs_etc2 picks the slot column, so 1 lands in 새벽, 3 in 아침식후 and 8 in 취침전; the
        ' 20260105 average is (120 + 180) / 2 = 150.00, 20260106 has only 200, and the 999 reading
        ' with vs_etc1 '1' appears nowhere.
        Assert.Equal({"20260105|120||180||||||150.00", "20260106||||||||200|200.00"}, Cells(Ui(Function() f.sgc_Insulin.PrimaryGrid), {"날짜", "새벽", "아침식전", "아침식후", "점심식전", "점심식후", "저녁식전", "저녁식후", "취침전", "평균혈당"}))
    End Sub

    <Fact>
    Public Sub GlucoseKeepsTheTenLatestDaysAndAnotherPatientClearsTheOrders()
        Dim other = chart & "B"
        Patient(chart) : ROrder(chart, "INS1", today)
        Patient(other) : ROrder(other, "INS9", today)
        ' Twelve daily readings, 20260101 to 20260112, all in one slot: two more days than the
        ' grid keeps.
        For d = 1 To 12
            Sql("INSERT INTO cs2002.vs (vs_chart, vs_ymd, vs_etc1, vs_etc2, vs_glucose) VALUES (@p0, @p1, '2', '2', '100')", chart, "202601" & Format(d, "00"))
        Next
        Dim f = Open(Of frmInsulin)("BatchInsulin")
        DoubleClick(f, chart)
        Dim days = Cells(Ui(Function() f.sgc_Insulin.PrimaryGrid), {"날짜"})
        Assert.Equal(10, days.Count)
        ' Keeping the ten latest drops 20260101 and 20260102, and the first row being 20260103
        ' shows the kept days are listed oldest first.
        Assert.Equal("20260103", days(0))
        DoubleClick(f, other)
        Assert.Equal({"INS9"}, Cells(Ui(Function() f.sgc_Insulin_input.PrimaryGrid), {"코드"}))
        ' other has an order but no readings, so double-clicking it must replace the first
        ' patient's orders with INS9 and leave the glucose grid without a dated row.
        Assert.Empty(Cells(Ui(Function() f.sgc_Insulin.PrimaryGrid), {"날짜"}))
    End Sub
End Class
