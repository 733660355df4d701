' NsNHApp → WardRecordForm (간호력, psychiatric admission nursing history): the inpatient list of the date, and a
' patient's assessment (nsnh): open by double-click, save, delete, clear.
Imports cspModCommon
Imports lannoLia

Public Class NsNHAppTests
    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' A second chart sharing the first one's digits, for the station filter and for switching
    ''' between patients.
    ''' </summary>
    Private ReadOnly other As String = chart & "B"

    Private Sub Patient(c As String, Optional ibymd As String = "20260101", Optional gubun As String = "1", Optional teymd As String = "", Optional bscode As String = "101010101")
        Sql("INSERT INTO cs2002.it (it_saup, it_gubun, it_chart, it_suname, it_ibymd, it_fymd, it_teymd, it_bscode, it_jinchal, it_sex) VALUES ('01', @p1, @p0, '정신환자', @p2, @p2, @p3, @p4, '01', 'F')", c, gubun, ibymd, teymd, bscode)
        ' Only ch_saup, chart, admission date, type and jabo are set; the insurance period columns
        ' are left empty.
        Sql("INSERT INTO cs2002.ich (ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_jabo) VALUES ('01', @p0, @p1, '04', '0')", c, ibymd)
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_tel, wj_juso) VALUES (@p0, '정신환자', '010-1234', '서울')", c)
    End Sub

    Private Sub Assessment(c As String)
        ' Gyungro, bohoja and sanitation are stored with a trailing space. The form still selects
        ' values 2, 1 and 3, and the checks use TRIM.
        Sql("INSERT INTO cs2002.nsnh (nnh_saup, nnh_chart, nnh_ibymd, nnh_ymd, nnh_check, nnh_gyungro, nnh_bohoja, nnh_sanitation, nnh_occupation, nnh_hsk, nnh_skmyung, nnh_diathesis, " &
            "nnh_incheck0, nnh_incheck1, nnh_incheck2, nnh_incheck3, nnh_incheck4, nnh_incheck5, nnh_incheck6, nnh_incheck7, nnh_incheck8, nnh_incheck9) " &
            "VALUES ('01', @p0, '20260101', '20260105', '1', '2 ', '1 ', '3 ', '농부', '1', '약물', '0', '0', '0', '1', '0', '0', '0', '0', '0', '0', '0')", c)
    End Sub

    Private Function OpenNsNH() As WardRecordForm
        Dim f = Open(Of WardRecordForm)("NsNHApp")
        ' March 1 2026 is both the list date and the record date; a new save stores it as nnh_ymd
        ' 20260301.
        Ui(Sub() f.RecordDateInput.Value = New Date(2026, 3, 1))
        Return f
    End Function

    ' The list row of a chart (scrolled into view), or -1.
    Private Function RowOf(f As WardRecordForm, c As String) As Integer
        Return Ui(Function()
                      Dim sv = f.spr_IbwonList.Sheets(0)
                      For r = 0 To sv.RowCount - 1
                          ' Matches on column 1 and scrolls the row to the top, so the
                          ' double-click in OpenPatient lands on a visible cell.
                          If Convert.ToString(sv.Cells(r, 1).Value) = c Then f.spr_IbwonList.SetViewportTopRow(r) : Return r
                      Next
                      ' An absent chart gives -1, which OpenPatient would still pass on to
                      ' ClickCell.
                      Return -1
                  End Function)
    End Function

    Private Sub OpenPatient(f As WardRecordForm, c As String)
        ' A double-click on the chart cell loads that patient's assessment.
        ClickCell(f.spr_IbwonList, RowOf(f, c), 1, twice:=True)
    End Sub

    Private Function Saved(columns As String, c As String) As Object
        Return Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {columns})) FROM cs2002.nsnh WHERE nnh_chart = @p0", c)
    End Function

    <Fact>
    Public Sub ListsTheInpatientsOfTheDateMarkingThoseWithAnAssessment()
        Patient(chart)
        Assessment(chart)
        Dim f = OpenNsNH()
        Dim r = RowOf(f, chart)
        ' Checks columns 0, 2, 3, 4, 6, 7 and 8. Column 0 holds 1 for a patient with an
        ' assessment, and the room code is split 3/4/2.
        Assert.Equal("1|보험|정신환자|F|101/0101/01|김의사|2026-01-01", Ui(Function() String.Join("|", {0, 2, 3, 4, 6, 7, 8}.Select(Function(c) Convert.ToString(f.spr_IbwonList.Sheets(0).Cells(r, c).Value)))))
    End Sub

    <Fact>
    Public Sub AStationNurseSeesHerStationsPatientsOnly()
        Patient(chart)
        ' The second patient gets a room code starting 201, while the first keeps the default
        ' 101010101.
        Patient(other, bscode:="201010101")
        ' Closing every form first lets the Last() lookup below find the form this call opened.
        CloseAll()
        Dim nurse = CurrentUser
        nurse.Jinchal = "01"
        ' Opens through clsEMRWardRecode directly, so the form gets the nurse with Jinchal 01
        ' instead of the default user.
        Ui(Sub() Call New clsEMRWardRecode().NsNHApp(modCommon.WSREC, modCommon.myCon, nurse))
        Pump()
        Dim f = Ui(Function() Application.OpenForms.OfType(Of WardRecordForm)().Last())
        Ui(Sub() f.RecordDateInput.Value = New Date(2026, 3, 1))
        Assert.NotEqual(-1, RowOf(f, chart))
        Assert.Equal(-1, RowOf(f, other))
    End Sub

    <Fact>
    Public Sub DoubleClickOpensThePatientsAssessment()
        Patient(chart)
        Assessment(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        ' Combos show the trimmed stored codes. Conduct was never stored, so its index stays -1.
        Assert.Equal($"{chart}|정신환자|농부|2|1|3|True|약물|True|True|-1", Ui(Function() String.Join("|", {f.txt_chart.Text, f.txt_suName.Text, f.txt_Occupation.Text, f.com_Gyungro.SelectedValue,
            f.com_Bohoja.SelectedValue, f.com_Sanitation.SelectedValue, f.HSkYesCheck.Checked, f.txt_Skmyung.Text, f.rb_DiathesisMU.Checked, f.chk_InCheck2.Checked, f.com_Conduct.SelectedIndex})))
    End Sub

    <Fact>
    Public Sub SavesANewAssessment()
        Patient(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        Ui(Sub()
               f.txt_Occupation.Text = "교사"
               f.com_Gyungro.SelectedValue = "3"
               f.HSkYesCheck.Checked = True
               f.txt_Skmyung.Text = "리튬"
               f.chk_InCheck1.Checked = True
           End Sub)
        Click(f.btn_mSave)
        ' nnh_ibymd comes from the admission, nnh_ymd from the record date and nnh_username from
        ' the current test user NURSE.
        Assert.Equal("01|20260101|20260301|1|교사|3|1|리튬|1|0|NURSE", Saved("nnh_saup, nnh_ibymd, nnh_ymd, nnh_check, nnh_occupation, TRIM(nnh_gyungro), nnh_hsk, nnh_skmyung, nnh_incheck1, nnh_incheck2, nnh_username", chart))
    End Sub

    <Fact>
    Public Sub SavingAgainUpdatesTheSameAssessment()
        Patient(chart)
        Assessment(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        Ui(Sub() f.txt_Occupation.Text = "어부")
        Click(f.btn_mSave)
        ' A second row would add a comma-joined entry, so this single value proves the save
        ' updated the existing row.
        Assert.Equal("어부|2", Saved("nnh_occupation, TRIM(nnh_gyungro)", chart))
    End Sub

    <Fact>
    Public Sub SaveNeedsTheNursesYes()
        Patient(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        ' A No answer to the confirmation must abort the save. Answer is shared, so Finally puts
        ' back Yes for later tests.
        Answer = DialogResult.No
        Try
            Click(f.btn_mSave)
        Finally
            Answer = DialogResult.Yes
        End Try
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.nsnh WHERE nnh_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub DeletesThePatientsAssessment()
        Patient(chart)
        Assessment(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        Click(f.btn_mDelete)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.nsnh WHERE nnh_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub DeleteWithoutAnAssessmentSaysThereIsNone()
        Patient(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        Click(f.btn_mDelete)
        Assert.Contains(Messages, Function(m) m.Contains("내역이 없습니다"))
    End Sub

    <Fact>
    Public Sub APatientWithoutAnAssessmentStartsEmptyIsSavedOnceAndIsFoundAgainInTheList()
        Patient(chart)
        Assessment(chart)
        Patient(other)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        OpenPatient(f, other)
        ' Switching from a patient with an assessment to one without must clear the fields, not
        ' carry the first patient's values over.
        Assert.Equal("|-1|False", Ui(Function() String.Join("|", {f.txt_Occupation.Text, f.com_Gyungro.SelectedIndex, f.chk_InCheck2.Checked})))
        Ui(Sub() f.txt_Occupation.Text = "교사")
        Click(f.btn_mSave)
        ' Saving twice must still leave one row; a second insert would make Saved return 교사,교사.
        Click(f.btn_mSave)
        Assert.Equal("교사", Saved("nnh_occupation", other))
        ' Opening the patient again finds the new row, so the delete that follows removes it.
        OpenPatient(f, other)
        Click(f.btn_mDelete)
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.nsnh WHERE nnh_chart = @p0", other)))
    End Sub

    <Fact>
    Public Sub CancelClearsTheFormAndKeepsTheRecord()
        Patient(chart)
        Assessment(chart)
        Dim f = OpenNsNH()
        OpenPatient(f, chart)
        Click(f.btn_mCancel)
        Assert.Equal("|-1|False|False", Ui(Function() String.Join("|", {f.txt_Occupation.Text, f.com_Gyungro.SelectedIndex, f.HSkYesCheck.Checked, f.chk_InCheck2.Checked})))
        ' Cancel touches only the form; the stored occupation is unchanged.
        Assert.Equal("농부", Saved("nnh_occupation", chart))
    End Sub
End Class
