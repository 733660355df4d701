' NsDRGShow → frmNsDRG: a patient's basic checklist (ADL, bowel/bladder, pain, remarks) as ComPublic.frmNsDRG stores it; patient lookup.
Imports cspModCommon
Imports lannoLia

Public Class NsDRGShowTests
    Implements IDisposable

    ''' <summary>
    ''' '7' plus the last seven digits of the clock ticks; ticks ending in 1234567 give chart
    ''' 71234567.
    ''' </summary>
    Private ReadOnly chart As String = "7" & (DateTime.Now.Ticks Mod 10000000).ToString("0000000")
    ''' <summary>
    ''' Drops the first two characters: 71234567 gives 점234567. The name lookup test relies on names
    ''' being unique per run.
    ''' </summary>
    Private ReadOnly suname As String = "점" & chart.Substring(2)

    Private Sub Patient(c As String, name As String)
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname) VALUES (@p0, @p1)", c, name)
        ' The later room row, 20261110 with 101020302, is the one lblBscode shows, as 101/0203/02.
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20261101', '20261101', '101010101'), (@p0, '20261101', '20261110', '101020302')", c)
    End Sub

    ' A checklist row as ComPublic.frmNsDRG saves it: nsauto 0, date 99991231, the level's column + 1 in nsd_value.
    Private Sub Item(c As String, code As String, value As String, Optional dc As String = "0")
        ' A dc of "1" marks the row so that it shows no tick, as the D-02 row shows.
        Sql("INSERT INTO cs2002.nsdrg (nsd_nsauto, nsd_ymd, nsd_chart, nsd_code, nsd_value, nsd_chk, nsd_dc) VALUES (0, '99991231', @p0, @p1, @p2, '1', @p3)", c, code, value, dc)
    End Sub

    ' The entry point shows the form modally: open it beside the test and wait for it.
    Private Function OpenChecklist(c As String) As frmNsDRG
        ' Closing earlier forms and clearing messages keeps a test from seeing another test's form
        ' or messages.
        CloseAll()
        Messages.Clear()
        ' Host.Open blocks while the modal form is up, so it runs on a background task. The test
        ' polls every 100 ms, about 10 s in all, and gets Nothing on timeout.
        Threading.Tasks.Task.Run(Sub() Ui(Sub() Launcher.Host.Open("NsDRGShow", CurrentUser, c)))
        For i = 1 To 100
            Dim f = Ui(Function() Application.OpenForms.OfType(Of frmNsDRG)().FirstOrDefault())
            ' Pump lets the form finish loading before the test reads it.
            If f IsNot Nothing Then Pump() : Return f
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the modal form lets the blocked Host.Open call on the background task return.
        CloseAll()
        Pump(100)
    End Sub

    ' The ticked cells of a sheet as "row,column".
    Private Function Ticked(spr As FarPoint.Win.Spread.FpSpread) As List(Of String)
        Return Ui(Function()
                      Dim sv = spr.Sheets(0), t As New List(Of String)
                      For r = 0 To sv.RowCount - 1
                          For c = 0 To sv.ColumnCount - 1
                              ' Only Boolean cells that hold True count; text cells such as the
                              ' item labels are skipped.
                              If TypeOf sv.Cells(r, c).Value Is Boolean AndAlso CBool(sv.Cells(r, c).Value) Then t.Add(r & "," & c)
                          Next
                      Next
                      Return t
                  End Function)
    End Function

    <Fact>
    Public Sub ShowsThePatientsChecklistAtTheLevelsRecorded()
        Patient(chart, suname)
        ' Row is the item number minus one and column is the value minus one: D-01 with 2 gives
        ' 0,1 and D-03 with 7 gives 2,6.
        Item(chart, "D-01", "2")
        Item(chart, "D-02", "3", dc:="1")
        Item(chart, "D-03", "7")
        ' E-12 and E-21 set option buttons rather than sheet cells; the test expects optE1_1 and
        ' optE2_0 checked.
        Item(chart, "E-12", "1")
        Item(chart, "E-21", "1")
        ' G-02 with value 4 ticks row 1, column 3 of sprG2.
        Item(chart, "G-02", "4")
        ' Code M carries free text, which ends up in txtBigo.
        Item(chart, "M", "낙상 주의")
        Dim f = OpenChecklist(chart)
        Assert.Equal({"0,1", "2,6"}, Ticked(f.sprD))
        Assert.Equal({"1,3"}, Ticked(f.sprG2))
        Assert.Equal("1. 옷벗고 입기", Ui(Function() f.sprD.Sheets(0).Cells(0, 0).Text))
        Assert.Equal("False True True False", Ui(Function() String.Join(" ", f.optE1_0.Checked, f.optE1_1.Checked, f.optE2_0.Checked, f.optE2_1.Checked)))
        ' txtChart shows "chart (name)", and the room code is split 3/4/2.
        Assert.Equal($"낙상 주의|{chart} ({suname})|101/0203/02", Ui(Function() f.txtBigo.Text & "|" & f.txtChart.Text & "|" & f.lblBscode.Text))
    End Sub

    <Fact>
    Public Sub LookingUpAnotherPatientByNameShowsTheirChecklist()
        ' A second chart that differs only in its first character.
        Dim other = "6" & chart.Substring(1)
        Patient(chart, suname)
        Patient(other, "다" & chart.Substring(2))
        Item(chart, "D-01", "2")
        Item(other, "D-05", "5")
        Dim f = OpenChecklist(chart)
        Ui(Sub() f.txtChart.Text = "다" & chart.Substring(2))
        ' OnKeyDown is protected, so it is called through reflection to send Enter without
        ' keyboard focus.
        Ui(Sub() f.txtChart.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.txtChart, {New KeyEventArgs(Keys.Enter)}))
        ' Enter on a single match loads that patient's checklist at once.
        Assert.Equal({"4,4"}, Ticked(f.sprD))
        Click(f.btnSeach)
        Assert.Equal($"{other} (다{chart.Substring(2)})", Ui(Function() f.txtChart.Text))
        ' Searching again keeps the looked-up patient and the same ticks.
        Assert.Equal({"4,4"}, Ticked(f.sprD))
    End Sub

    <Fact>
    Public Sub WithoutTheSelectRightTheChecklistStaysEmpty()
        Patient(chart, suname)
        Item(chart, "D-01", "2")
        Dim f = OpenChecklist(chart)
        ' Takes away the select right from the form's user just before searching.
        Ui(Sub() f.mUsrR.aSelect = "0")
        Click(f.btnSeach)
        Assert.Contains(Messages, Function(m) m.Contains("`조회`권한이 없습니다"))
        ' After the refused search no tick may remain, although D-01 is stored.
        Assert.Empty(Ticked(f.sprD))
    End Sub

    <Fact>
    Public Sub WithoutAChartTheEntryAsksForAPatient()
        Open(Of frmNsDRG)("NsDRGShow", "")
        Assert.Contains(Messages, Function(m) m.Contains("환자를 선택하세요"))
        ' With an empty chart the entry point shows the message and leaves no form open.
        Assert.False(Ui(Function() Application.OpenForms.OfType(Of frmNsDRG)().Any()))
    End Sub
End Class
