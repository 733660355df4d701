' nsStatistics → frmTongNs: a period's injections (J-1), IV drugs (K-1-a) and rehabilitation (K-2) into nsdrg, per patient and per category; print.
Imports cspModCommon
Imports lannoLia

''' <summary>
''' Each test works on the shared cs2002 and jinryo01 tables. Everything it inserts or reads is
''' keyed by the chart field, so other tests' rows never enter its assertions.
''' </summary>
Public Class NsStatisticsTests
    Private ReadOnly chart As String = NewChart()

    Public Sub New()
        ' xUnit builds one instance per test, so these yj rows are inserted before every test, and
        ' INSERT IGNORE keeps the repeats from failing. The main test orders all three codes on
        ' one day, and the expected K-2 entry carries only NSK2A's name.
        Sql("INSERT IGNORE INTO cs2002.yj (ys_code, ys_hcode, jk_kormyung, jk_ycode) VALUES ('NSK2A', '06', '운동치료', 'MM102'), ('NSK2B', '06', '작업치료', 'MM301'), ('NSK2X', '06', '기타치료', 'MM999')")
    End Sub

    ' An nsdrg entry of the period puts the patient in the statistics.
    Private Sub Patient(ymd As String)
        ' Seeds the patient's nsdrg row with nsd_code 'A-1'. Entries leaves that code out, so only
        ' the rows the search writes are compared.
        Sql("INSERT INTO cs2002.nsdrg (nsd_nsauto, nsd_ymd, nsd_chart, nsd_suname, nsd_sex, nsd_nai, nsd_bscode, nsd_code, nsd_chk, nsd_dc) VALUES (1, @p1, @p0, '통계환자', 'F', '80', '101010101', 'A-1', '0', '0')", chart, ymd)
    End Sub

    ''' <summary>
    ''' The month table's name is the first six characters of ymd, so '20261203' goes to
    ''' jinryo01.jy202612. TableCreate runs through Ui first, so the table exists for whatever month
    ''' a test uses.
    ''' </summary>
    Private Sub Order(ymd As String, hcode As String, mcode As String, haesu As Integer, Optional yscode As String = "", Optional dc As String = "0")
        Ui(Sub() modCommon.TableCreate(modCommon.myCon, "", "jinryo01", "jy" & Left(ymd, 6)))
        ' @p0 to @p6 take the trailing arguments in order: chart, ymd, hcode, mcode, haesu,
        ' yscode, dc.
        Sql($"INSERT INTO jinryo01.jy{Left(ymd, 6)} (jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_hcode, jy_mcode, jy_haesu, jy_yscode, jy_dc) VALUES ('01', '1', @p0, @p1, @p2, @p3, @p4, @p5, @p6)", chart, ymd, hcode, mcode, haesu, yscode, dc)
    End Sub

    ''' <summary>
    ''' With chk_ChartAll off, the search is limited to the chart in txt_chart. That is this test's
    ''' chart unless forChart is given.
    ''' </summary>
    Private Function OpenStatistics(from As Date, till As Date, Optional forChart As String = Nothing) As frmTongNs
        Dim f = Open(Of frmTongNs)("nsStatistics")
        Ui(Sub()
               f.dt_sYmd.Value = from
               f.dt_eYmd.Value = till
               f.chk_ChartAll.Checked = False
               f.txt_chart.Text = If(forChart, chart)
           End Sub)
        Return f
    End Function

    Private Function Entries() As String
        ' Lists this chart's entries as ymd|code|neyong|chk|bigo, ordered by date then code and
        ' joined with ' / '. With no rows GROUP_CONCAT yields NULL, which Convert.ToString turns
        ' into an empty string.
        Return Convert.ToString(Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', nsd_ymd, nsd_code, nsd_neyong, nsd_chk, nsd_bigo) ORDER BY nsd_ymd, nsd_code SEPARATOR ' / ') FROM cs2002.nsdrg WHERE nsd_chart = @p0 AND nsd_code <> 'A-1'", chart))
    End Function

    Private Function Shown(f As frmTongNs, sheet As Integer) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_List.Sheets(sheet)
                      ' Joins the first nine columns of each row with '|'. Blank cells give empty
                      ' parts, so a row whose patient columns are empty starts with '||||'.
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) String.Join("|", Enumerable.Range(0, 9).Select(Function(c) sv.Cells(r, c).Text))).ToList()
                  End Function)
    End Function

    <Fact>
    Public Sub ComputesThePeriodIntoNsdrgAndListsItPerPatientAndPerCategory()
        Patient("20261201")
        Order("20261203", "04", "10", 1)
        ' This is a second order of the same day and kind, with haesu 2. The expected J-1 entry
        ' still has count 1, so this order yields neither a second entry nor a larger count.
        Order("20261203", "04", "10", 2)
        ' Same hcode '04' but mcode '20', which lands as K-1-a instead of J-1.
        Order("20261204", "04", "20", 1)
        ' Neither this stopped order (dc '1') nor the next one, on the 11th after the period ends
        ' on the 10th, shows up in the expected entries.
        Order("20261205", "04", "10", 1, dc:="1")
        Order("20261211", "04", "10", 1)
        Order("20261203", "06", "11", 1, "NSK2A")
        Order("20261203", "06", "11", 1, "NSK2B")
        Order("20261203", "06", "11", 1, "NSK2X")
        Dim f = OpenStatistics(#2026-12-01#, #2026-12-10#)
        Click(f.btn_mSearch)
        ' A day's first order makes the entry, with its count and treatment name.
        Assert.Equal("20261203|J-1|주사제 투여 횟수|1| / 20261203|K-2|전문 재활 치료|1|운동치료 / 20261204|K-1-a|정맥주사에 의한 투약|1|", Entries())
        ' Sheet 0 groups by patient. The patient columns fill only the first row, followed by one
        ' row per category in the order J, K-1-a, K-2.
        Assert.Equal({$"101|{chart}|통계환자|F / 80|J|주사제 투여 횟수|1|1|",
                      "||||K|정맥주사에 의한 투약|1|1|",
                      "||||K|전문 재활 치료|1|1|운동치료"}, Shown(f, 0))
        ' Sheet 1 groups by category and repeats the patient on every row.
        Ui(Sub() f.spr_List.ActiveSheetIndex = 1)
        Click(f.btn_mSearch)
        Assert.Equal({$"J|주사제 투여 횟수|101|{chart}|통계환자|F / 80|1|1|",
                      $"K|정맥주사에 의한 투약|101|{chart}|통계환자|F / 80|1|1|",
                      $"K|전문 재활 치료|101|{chart}|통계환자|F / 80|1|1|"}, Shown(f, 1))
    End Sub

    <Fact>
    Public Sub APeriodOverTwoMonthsReadsEachMonthsOrders()
        Patient("20261130")
        Patient("20261201")
        ' The period runs from November into December, so these orders sit in jy202611 and
        ' jy202612. Getting both entries shows the search reads both month tables.
        Order("20261130", "04", "10", 1)
        Order("20261203", "04", "10", 1)
        Dim f = OpenStatistics(#2026-11-01#, #2026-12-10#)
        Click(f.btn_mSearch)
        Assert.Equal("20261130|J-1|주사제 투여 횟수|1| / 20261203|J-1|주사제 투여 횟수|1|", Entries())
    End Sub

    <Fact>
    Public Sub SearchingAgainAddsNoEntries()
        Patient("20261201")
        Order("20261203", "04", "10", 1)
        Dim f = OpenStatistics(#2026-12-01#, #2026-12-10#)
        Click(f.btn_mSearch)
        ' An extra order lands on a day that already has its entry, and two more searches follow.
        ' The single entry with count 1 shows the existing entry is kept, not added again or
        ' recounted.
        Order("20261203", "04", "10", 1)
        Click(f.btn_mSearch)
        Click(f.btn_mSearch)
        Assert.Equal("20261203|J-1|주사제 투여 횟수|1|", Entries())
    End Sub

    <Fact>
    Public Sub PrintWithNothingListedSaysSo()
        ' A period with nothing, searched after one with rows.
        Patient("20261201")
        Order("20261203", "04", "10", 1)
        Dim f = OpenStatistics(#2026-12-01#, #2026-12-10#)
        Click(f.btn_mSearch)
        ' The June dates have no orders for this chart, so the second search has to clear the
        ' December rows instead of keeping them.
        Ui(Sub() f.dt_sYmd.Value = #2026-06-01#)
        Ui(Sub() f.dt_eYmd.Value = #2026-06-02#)
        Click(f.btn_mSearch)
        Assert.Empty(Shown(f, 0))
        Click(f.btn_mPrint)
        Assert.Contains(Messages, Function(m) m.Contains("출력할 데이터가 없습니다"))
    End Sub

    <Fact>
    Public Sub SearchNeedsTheSelectRight()
        Patient("20261201")
        Order("20261203", "04", "10", 1)
        Dim f = OpenStatistics(#2026-12-01#, #2026-12-10#)
        ' With the select right taken away, the search is refused and Entries stays empty, so
        ' nothing reaches nsdrg.
        Ui(Sub() f.mUsrR.aSelect = "0")
        Click(f.btn_mSearch)
        Assert.Contains(Messages, Function(m) m.Contains("`조회`권한이 없습니다"))
        Assert.Equal("", Entries())
    End Sub

    <Fact>
    Public Sub OpeningAgainKeepsTheOpenWindow()
        Dim f = Open(Of frmTongNs)("nsStatistics")
        ' Opens the same menu entry again through the launcher. Pump lets that run, and Single
        ' fails if a second frmTongNs was created.
        Ui(Sub() Launcher.Host.Open("nsStatistics", CurrentUser))
        Pump()
        Assert.Same(f, Ui(Function() Application.OpenForms.OfType(Of frmTongNs)().Single()))
    End Sub

    <Fact>
    Public Sub PrintsTheList()
        Patient("20261201")
        Order("20261203", "04", "10", 1)
        Dim f = OpenStatistics(#2026-12-01#, #2026-12-10#)
        Click(f.btn_mSearch)
        Dim pdf = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(IO.Directory.Exists(pdf), IO.Directory.GetFiles(pdf).Length, 0)
        ' Click runs on a worker task because the modal print dialog blocks until it is answered.
        Dim printing = Threading.Tasks.Task.Run(Sub() Click(f.btn_mPrint))
        ' The print dialog is modal: press its print button as the user does.
        Dim dlg As Form = Nothing
        ' Polls up to 100 times at 100 ms, about ten seconds, for a modal form with an
        ' AcceptButton that is not a message box. If printing ends without a dialog the loop stops
        ' early and the NotNull check fails.
        For i = 1 To 100
            dlg = Ui(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Modal AndAlso d.AcceptButton IsNot Nothing AndAlso Not d.GetType().FullName.Contains("MessageBox")))
            If dlg IsNot Nothing OrElse printing.IsCompleted Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(dlg)
        Ui(Sub() dlg.AcceptButton.PerformClick())
        Assert.True(printing.Wait(30000))
        Assert.Contains(Messages, Function(m) m.Contains("출력이 완료되었습니다"))
        Dim waited = 0
        ' The PDF file can appear after the click returns, so the folder is polled every 500 ms
        ' for up to 20 seconds.
        Do While IO.Directory.GetFiles(pdf).Length = before AndAlso waited < 20000
            Threading.Thread.Sleep(500) : waited += 500
        Loop
        Assert.True(IO.Directory.GetFiles(pdf).Length > before, "no PDF came out")
    End Sub
End Class
