' GanhoApp → frmEMRWardRecord: the ward's inpatients, picking one, its record tabs (hosted ComPublic screens),
' save/delete/cancel/print of the current tab, the screens it opens, the shift and the window layout.
Imports cspModCommon
Imports lannoLia

Public Class GanhoAppTests
    Private ReadOnly chart As String = "7" & NewChart().Substring(2)
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")

    ' An inpatient of ward 101 admitted on 20260101 (first admitted on fymd).
    Private Sub Patient(Optional fymd As String = "20260101")
        ' it_ibymd stays at 20260101 while it_fymd takes the argument, so the picking test can
        ' tell the header's first-admission date apart from this admission date.
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun, it_jinchal, it_sex, it_birthday) VALUES ('01', @p0, '기록환자', '20260101', @p1, '1010101', '1', '01', 'M', '19500101')", chart, fymd)
        ' Takes the highest it_auto for this chart, which is the row just inserted, so the ich row
        ' below can point at it through ch_itauto.
        Dim itAuto = Scalar("SELECT MAX(it_auto) FROM cs2002.it WHERE it_chart = @p0", chart)
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_jabo, ch_kwamok, ch_startymd) VALUES (@p0, '01', @p1, '20260101', '04', '0', '01', '20260101')", itAuto, chart)
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@p0, '기록환자', 'M', '19500101')", chart)
    End Sub

    ''' <summary>
    ''' Opens the ward record screen through the test host under the GanhoApp program name. With
    ''' withChart the chart is passed as the start argument, so the screen starts on this patient;
    ''' without it the screen opens with no patient chosen, and the test picks one itself.
    ''' </summary>
    Private Function OpenWard(Optional withChart As Boolean = True) As frmEMRWardRecord
        Return Open(Of frmEMRWardRecord)("GanhoApp", If(withChart, chart, ""))
    End Function

    ''' <summary>
    ''' Reads the chart column of every row in the inpatient list on the UI thread, so tests can
    ''' check whether this test's patient is listed.
    ''' </summary>
    Private Function Listed(f As frmEMRWardRecord) As List(Of String)
        Return Ui(Function() f.frmJd_ib.Grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("chart").Value)).ToList())
    End Function

    ''' <summary>
    ''' Selects the main tab by its caption. Any failure is rethrown with the caption in the
    ''' message, so a missing or renamed tab is named in the test output. The pump afterwards lets
    ''' the hosted screen's loading run before the caller reads its grid.
    ''' </summary>
    Private Sub Tab(f As frmEMRWardRecord, text As String)
        Try
            Ui(Sub() f.sTab_main.SelectedTab = f.sTab_main.Tabs.Cast(Of Object)().First(Function(t) t.Text = text))
        Catch ex As Exception
            Throw New Exception(text & " tab: " & ex.InnerException.ToString())
        End Try
        Pump(100)
    End Sub

    ''' <summary>
    ''' Each non-new row becomes its cell values joined by "|", with Nothing turned into "" by the
    ''' &amp; "" concatenation. For example, a vital row with time 0800, hulap2 130 and hulap1 80
    ''' comes out as "0800|130|80|…", which is what the prefix asserts match.
    ''' </summary>
    Private Function Grid(screen As ComPublic.RecordScreen) As List(Of String)
        Return Ui(Function() screen.Rec.Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value & "")))).ToList())
    End Function

    ''' <summary>
    ''' Raises a DotNetBar button's click on the UI thread and pumps, for buttons whose handlers
    ''' show a message or open a window that does not block.
    ''' </summary>
    Private Sub Press(b As DevComponents.DotNetBar.ButtonItem)
        Ui(Sub() b.RaiseClick())
        Pump(100)
    End Sub

    ''' <summary>
    ''' The nursing record's free-text box is found as the first multiline TextBox in a
    ''' parent-before-child walk of frmNurseRecord's controls. Adding an earlier multiline box would
    ''' change which box the tests type into.
    ''' </summary>
    Private Function NurseText(f As frmEMRWardRecord) As TextBox
        Return Ui(Function() All(f.frmNurseRecord).OfType(Of TextBox)().First(Function(t) t.Multiline))
    End Function

    ''' <summary>
    ''' Walks depth-first and yields each control before its children, recursing into every child's
    ''' Controls.
    ''' </summary>
    Private Shared Iterator Function All(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In All(ch)
                Yield g
            Next
        Next
    End Function

    ' Clicks a button whose handler opens a modal window; returns that window's type name after closing it.
    Private Function OpensModal(f As Form, b As Object) As String
        ' Snapshots the open forms so the dialog can be found afterwards as the one form not in
        ' this list.
        Dim before = Ui(Function() Application.OpenForms.Cast(Of Form)().ToList())
        ' The click is queued with BeginInvoke so that Ui returns before the handler's ShowDialog
        ' blocks. A direct call would not return until the dialog closed. IButtonControl buttons
        ' use PerformClick; anything else gets a late-bound RaiseClick.
        Ui(Sub() f.BeginInvoke(New Action(Sub()
                                              If TypeOf b Is IButtonControl Then CType(b, IButtonControl).PerformClick() Else b.RaiseClick()
                                          End Sub)))
        Pump(800)
        Return Ui(Function()
                      ' Keeps only the forms that appeared since the snapshot and are not message
                      ' boxes. A frmNsDRG also gets its chart box text appended, giving for
                      ' instance "frmNsDRG 7… (기록환자)".
                      Dim opened = Application.OpenForms.Cast(Of Form)().Where(Function(x) Not before.Contains(x) AndAlso Not x.GetType().FullName.Contains("MessageBox")).ToList()
                      Dim names = String.Join(",", opened.Select(Function(x) x.GetType().Name & If(TypeOf x Is frmNsDRG, " " & CType(x, frmNsDRG).txtChart.Text, "")))
                      ' Closing each new dialog ends its ShowDialog, so the queued click handler
                      ' can finish before the next OpensModal call.
                      For Each x In opened : x.Close() : Next
                      Return names
                  End Function)
    End Function

    <Fact>
    Public Sub ListsTheWardsInpatientsOfTheDate()
        Patient()
        ' Opened without a chart, so the list shows what the screen loads by default; the patient
        ' must appear there, again after ward 101 is chosen, and not on 2025-12-31, which is
        ' before the 20260101 admission.
        Dim f = OpenWard(False)
        Assert.Contains(chart, Listed(f))
        Ui(Sub() f.cmbWard.SelectedValue = "101")
        Assert.Contains(chart, Listed(f))
        Ui(Sub() f.dt_ymd.Value = New Date(2025, 12, 31))
        Pump(100)
        Assert.DoesNotContain(chart, Listed(f))
    End Sub

    <Fact>
    Public Sub PickingAPatientFillsTheHeaderWithTheFirstAdmissionAndLoadsTheTab()
        Patient("20251220")
        ' The ns row uses the first-admission date 20251220 as its ns_ibymd and today as ns_ymd,
        ' so the nursing tab is expected to load it once the patient is picked.
        Sql("INSERT INTO cs2002.ns (ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_time, ns_neyong1, ns_dc) VALUES ('01', @p0, '20251220', @p1, '0900', '잘 잠', '0')", chart, ymd)
        Dim f = OpenWard(False)
        Ui(Sub()
               Dim g = f.frmJd_ib.Grid
               Dim row = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("chart").Value) = chart)
               row.Selected = True
               ' DataGridView has no public way to raise CellClick, so the protected OnCellClick
               ' is invoked through reflection. The row is selected first, so that the selection
               ' and the clicked row agree.
               g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, row.Index)})
           End Sub)
        Pump(100)
        ' Expects bscode 1010101 shown as "101/0101/" and the admission date taken from it_fymd
        ' (20251220), not from it_ibymd (20260101).
        Assert.Equal(chart & "|기록환자|101/0101/|20251220", Ui(Function() f.txt_chart.Text & "|" & f.txt_suName.Text & "|" & f.txt_BSCode.Text & "|" & Format(f.dt_IbYmd.Value, "yyyyMMdd")))
        Assert.Contains(Grid(f.frmNurseRecord), Function(r) r.Contains("잘 잠"))
    End Sub

    <Fact>
    Public Sub APatientNotInHospitalThatDayIsLockedExceptForTheWardNursingDepartment()
        Patient()
        ' A JdIbRecord is built by hand and passed straight to Read_IB, skipping the grid, so the
        ' date check can be run against a day before the admission.
        Dim jd As New ComPublic.JdIbRecord With {.Chart = chart, .Ibymd = "20260101", .suName = "기록환자", .Saup = "01", .Yuhyung = "04", .Jinchal = "01", .bsCode = "1010101"}
        Dim f = OpenWard(False)
        Ui(Sub() f.dt_ymd.Value = New Date(2025, 12, 31))
        Ui(Sub() f.Read_IB(jd))
        Assert.Contains(Messages, Function(m) m.Contains("입원중인 환자가 아닙니다"))
        ' Under the default user the message still leaves Save enabled and the chart in the
        ' header, while the medication tab is hidden.
        Assert.Equal("True|False|" & chart, Ui(Function() f.btn_mSave.Enabled & "|" & f.tab_Medication.Visible & "|" & f.txt_chart.Text))
        Ui(Sub()
               ' With the user's Bu set to 12, the same call is asserted to disable Save and clear
               ' the header chart.
               f.mUsrR.Bu = "12"
               f.Read_IB(jd)
           End Sub)
        Assert.Equal("False|", Ui(Function() f.btn_mSave.Enabled & "|" & f.txt_chart.Text))
    End Sub

    <Fact>
    Public Sub EachTabShowsThePatientsRecordOfTheDay()
        Patient()
        Sql("INSERT INTO cs2002.vs (vs_saup, vs_chart, vs_ibymd, vs_ymd, vs_time, vs_hulap2, vs_hulap1, vs_intake, vs_dc) VALUES ('01', @p0, '20260101', @p1, '0800', '130', '80', '300', '0')", chart, ymd)
        Dim old = modCommon.WSREC
        ' NewByEntry is set to Y only while the screen opens, and WSREC is put back straight
        ' after, so the flag affects only this screen's load.
        modCommon.WSREC.NewByEntry = "Y"
        Dim f = OpenWard()
        modCommon.WSREC = old
        Tab(f, "Vital Sign")
        ' The vital grid's columns run time, hulap2, hulap1, so the inserted row reads
        ' "0800|130|80|"; the I/O sheet puts intake second, giving "0800|300|".
        Assert.Contains(Grid(f.frmVital), Function(r) r.StartsWith("0800|130|80|"))
        Tab(f, "I/O Sheet")
        Assert.Contains(Grid(f.frmIOSheet), Function(r) r.StartsWith("0800|300|"))
        Tab(f, "인슐린")
        Assert.Contains("기록환자", Ui(Function() f.frmInsulinData.lblPatient.Text))
    End Sub

    <Fact>
    Public Sub SavesCancelsAndDeletesTheCurrentTabsRecord()
        Patient()
        Dim f = OpenWard()
        Ui(Sub() NurseText(f).Text = "통증 호소")
        Click(f.btn_mSave)
        ' The save is expected to store the text with shift D (the combo's default) and ns_dc 0
        ' for today's date.
        Assert.Equal("통증 호소|D|0", Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', ns_neyong1, ns_shift, ns_dc)) FROM cs2002.ns WHERE ns_chart = @p0 AND ns_ymd = @p1", chart, ymd))

        Tab(f, "Vital Sign")
        Ui(Sub()
               Dim g = f.frmVital.Rec.Grid
               Dim i = g.Rows.Add()
               g.Rows(i).Cells("time").Value = "1000"
               g.Rows(i).Cells("hulap2").Value = "120"
           End Sub)
        ' Cancel must drop the unsaved added row; the grid is empty afterwards because no vital
        ' row exists for the patient yet.
        Click(f.btn_mCancel)
        Assert.Empty(Grid(f.frmVital))
        Ui(Sub()
               Dim g = f.frmVital.Rec.Grid
               Dim i = g.Rows.Add()
               g.Rows(i).Cells("time").Value = "1000"
               g.Rows(i).Cells("hulap2").Value = "120"
           End Sub)
        Click(f.btn_mSave)
        ' GROUP_CONCAT would list two entries if the cancelled row had also been saved; exactly
        ' one "1000|120|0" proves only the second entry was stored.
        Assert.Equal("1000|120|0", Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', vs_time, vs_hulap2, vs_dc)) FROM cs2002.vs WHERE vs_chart = @p0", chart))
        Ui(Sub() f.frmVital.Rec.Grid.Rows(0).Selected = True)
        ' Delete is expected to mark the row with vs_dc = 1 instead of removing it, and the grid
        ' stops showing marked rows.
        Click(f.btn_mDelete)
        Assert.Equal("1", Scalar("SELECT vs_dc FROM cs2002.vs WHERE vs_chart = @p0", chart))
        Assert.Empty(Grid(f.frmVital))
    End Sub

    <Fact>
    Public Sub PrintsTheCurrentTabAndRefusesAUserWithoutThePrintRight()
        Patient()
        Sql("INSERT INTO cs2002.vs (vs_saup, vs_chart, vs_ibymd, vs_ymd, vs_time, vs_hulap2, vs_dc) VALUES ('01', @p0, '20260101', @p1, '0800', '130', '0')", chart, ymd)
        ' The PDF printer's output folder under the user profile; the set of files in it before
        ' printing lets a new file be told apart.
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(dir, "*.pdf"))
        Dim f = OpenWard()
        Tab(f, "Vital Sign")
        Click(f.btn_mPrint)
        Dim found = False
        ' Polls up to 60 times at 500 ms, about 30 seconds, for a PDF that was not there before
        ' the print.
        For i = 1 To 60
            found = IO.Directory.GetFiles(dir, "*.pdf").Any(Function(x) Not before.Contains(x))
            If found Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.True(found)
        ' With an unknown user ID the same print is expected to be refused with the print-right
        ' message.
        Ui(Sub() f.mUsrR.ID = "NOBODY")
        Click(f.btn_mPrint)
        Assert.Contains(Messages, Function(m) m.Contains("`인쇄`권한이 없습니다"))
    End Sub

    <Fact>
    Public Sub OpensCodesStatisticsTheChecklistAndTheBatchScreens()
        Patient()
        Dim f = OpenWard()
        Assert.Equal("frmNtpCode", OpensModal(f, f.btn_mCode))
        Assert.Equal("frmTongNs", OpensModal(f, f.btn_mStatistics))
        ' The DRG checklist is expected to open with the patient's chart and name in its chart
        ' box.
        Assert.Equal("frmNsDRG " & chart & " (기록환자)", OpensModal(f, f.btnNsDRG))
        Press(f.btn_mBatch_ns)
        Press(f.btn_mBatch_Injuk)
        Press(f.btn_mBatch_Vital)
        ' The three batch screens do not block, so they are pressed one after another and then
        ' checked together among the open forms.
        Assert.True(Ui(Function() Application.OpenForms.OfType(Of frmBatchNursingRecord)().Any() AndAlso Application.OpenForms.OfType(Of frmActing)().Any() AndAlso Application.OpenForms.OfType(Of frmBatchVitalSign)().Any()))
    End Sub

    <Fact>
    Public Sub CodeRegistrationClosedWithExitLeavesTheWardRecordUsable()
        Patient()
        Dim f = OpenWard()
        ' Queued with BeginInvoke for the same reason as in OpensModal, but the dialog is closed
        ' here through its own Exit button rather than Form.Close.
        Ui(Sub() f.BeginInvoke(New Action(Sub() f.btn_mCode.PerformClick())))
        Pump(800)
        Dim codes = Ui(Function() Application.OpenForms.OfType(Of frmNtpCode)().Single())
        Ui(Sub() codes.btn_mExit.RaiseClick())
        Pump(300)
        Assert.False(Ui(Function() Application.OpenForms.OfType(Of frmNtpCode)().Any()))
        ' After the code screen closes, the ward window must still accept input, as checked by
        ' TakesInput.
        Assert.True(TakesInput(f))
    End Sub

    <Fact>
    Public Sub TheChosenShiftGoesWithTheNursingRecord()
        Patient()
        Dim f = OpenWard()
        ' Combo index 3 is asserted below to be stored as shift N, unlike the default D seen in
        ' the save test.
        Ui(Sub() f.com_nShift.SelectedIndex = 3)
        Ui(Sub() NurseText(f).Text = "야간 관찰")
        Click(f.btn_mSave)
        Assert.Equal("N", Scalar("SELECT ns_shift FROM cs2002.ns WHERE ns_chart = @p0", chart))
        ' After the save, the patient's row in the inpatient list is expected to be painted
        ' Honeydew.
        Assert.Equal(Drawing.Color.Honeydew, Ui(Function() f.frmJd_ib.Grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("chart").Value) = chart).DefaultCellStyle.BackColor))
    End Sub

    <Fact>
    Public Sub SavesAndResetsTheWindowLayout()
        Dim f = OpenWard(False)
        Try
            ' The layout save is checked both by its message and by a non-null
            ' EMRWardRecord_MainSetting.
            Press(f.btnDispSave)
            Assert.Contains(Messages, Function(m) m.Contains("화면을 저장하였습니다"))
            Assert.NotNull(New Global.lannoLia.My.MySettings().EMRWardRecord_MainSetting)
        Finally
            ' The reset runs in Finally, so a failed assertion still leaves no saved layout behind
            ' for later runs; afterwards the setting must be Nothing.
            Press(f.btnDispReset)
        End Try
        Assert.Null(New Global.lannoLia.My.MySettings().EMRWardRecord_MainSetting)
    End Sub

    <Fact>
    Public Sub OneClickOnAPatientLoadsThatPatient()
        Patient()
        Dim f = OpenWard(False)
        Ui(Sub()
               Dim g = f.frmJd_ib.Grid
               Dim row = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells("chart").Value) = chart)
               ' Scrolls the row to the top, because GetCellDisplayRectangle returns an empty
               ' rectangle for rows that are not displayed.
               g.FirstDisplayedScrollingRowIndex = row.Index
               Dim box = g.GetCellDisplayRectangle(1, row.Index, False)
               Dim ev As New MouseEventArgs(MouseButtons.Left, 1, box.X + 3, box.Y + 3, 0)
               ' A real mouse down and up at a point 3 pixels inside cell 1 go through
               ' DataGridView's own hit-testing, so a single click is shown to load the patient,
               ' unlike the direct OnCellClick used earlier.
               g.GetType().GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {ev})
               g.GetType().GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {ev})
           End Sub)
        Pump(100)
        Assert.Equal(chart, Ui(Function() f.txt_chart.Text))
    End Sub
End Class
