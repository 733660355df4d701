' NsApp → frmIbteyNsRecord (IbteController): the ward's inpatient list and the admission nursing assessment
' (ins) of one patient: open, save, delete, clear, print.
Imports cspModCommon
Imports lannoLia
Imports lannoLia.Model.입퇴원간호기록지

Public Class NsAppTests
    ''' <summary>
    ''' Each test gets a fresh NewChart value, because xUnit builds a new instance per test; every
    ''' helper and query filters on it, so rows from other tests are ignored.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' Set only by Patient, so Assessment and the expected saved row in SavesTheAssessment need
    ''' Patient to have run first.
    ''' </summary>
    Private itAuto As Long

    ''' <summary>
    ''' Inserts the admission, the insurance period, three room moves and, unless withWj is False,
    ''' the address row. A non-empty endymd goes into ch_endymd and ends the stay for the list.
    ''' </summary>
    Private Sub Patient(Optional withWj As Boolean = True, Optional endymd As String = "")
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_sex, it_birthday) VALUES ('01', @p0, '기록환자', '20260101', '20260101', '1010101', 'F', '19500101')", chart)
        ' Reads the generated key back by chart, which relies on the chart being unique in
        ' cs2002.it; ich and ins both point at it.
        itAuto = CLng(Scalar("SELECT it_auto FROM cs2002.it WHERE it_chart = @p0", chart))
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_startymd, ch_endymd, ch_jabo) VALUES (@p0, '01', @p1, '20260101', '1', '20260101', @p2, '0')", itAuto, chart, endymd)
        ' The three room rows take effect on 0101, 0601 and 0701. The list shows the room in
        ' effect on the chosen date: 205 on June 15 and 309 on July 15.
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode, bsh_jinchal) VALUES (@p0, '20260101', '20260101', '1010101', '01'), (@p0, '20260101', '20260601', '1010205', '01'), (@p0, '20260101', '20260701', '1010309', '01')", chart)
        ' The wj row supplies the telephone number the form shows and the address that a save
        ' copies into ins_juso.
        If withWj Then Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_tel, wj_juso) VALUES (@p0, '기록환자', '010-1234-5678', '서울시')", chart)
    End Sub

    ''' <summary>
    ''' Stores one assessment dated ymd. OpensThePatientTheHostNames expects marriage, education,
    ''' admission route, history, blood pressure and consciousness to be shown from these column
    ''' values.
    ''' </summary>
    Private Sub Assessment(ymd As String)
        Sql("INSERT INTO cs2002.ins (ins_itauto, ins_chart, ins_ibymd, ins_ymd, ins_yuhyung, ins_check, ins_suname, ins_marry, ins_edu, ins_ibkyung, ins_kwa, ins_hyulab, ins_usik) VALUES (@p0, @p1, '20260101', @p2, '1', '1', '기록환자', '1', '3', '2', '1100001', '120/80', '1110')", itAuto, chart, ymd)
    End Sub

    Private Function OpenNsApp(Optional withChart As Boolean = True) As frmIbteyNsRecord
        ' An empty chart opens the list with no patient loaded.
        Return Open(Of frmIbteyNsRecord)("NsApp", If(withChart, chart, ""))
    End Function

    Private Function Row(f As frmIbteyNsRecord) As String
        ' The spread is read inside Ui so it is touched only on the form's thread.
        Return Ui(Function()
                      Dim sv = f.sprList.Sheets(0)
                      For r = 0 To sv.RowCount - 1
                          ' Matches on the row's Tag model, not the displayed chart, so every
                          ' row's Tag must be an IbteModel or the cast throws.
                          If CType(sv.Cells(r, 0).Tag, IbteModel).it.chart = chart Then
                              ' Gives the row as column 0's value followed by five named columns.
                              ' ListsTheWardsInpatientsOfTheDateWithTheirRoomThen finds it True on
                              ' the assessment's date and False a month later.
                              Return sv.Cells(r, 0).Value & "|" & String.Join("|", {"병실", "수진자명", "유형", "성별", "입원일자"}.Select(Function(c) sv.Cells(r, sv.Columns(c).Index).Text))
                          End If
                      Next
                      ' Nothing means the chart is not in the list.
                      Return Nothing
                  End Function)
    End Function

    Private Function Saved(columns As String) As Object
        ' One CONCAT_WS string per ins row, joined by commas, so a second row would show up as a
        ' comma. CONCAT_WS skips NULL values, which would shift the later fields. The column list
        ' is spliced into the SQL as written, so callers may pass expressions.
        Return Scalar($"SELECT GROUP_CONCAT(CONCAT_WS('|', {columns})) FROM cs2002.ins WHERE ins_chart = @p0", chart)
    End Function

    <Fact>
    Public Sub ListsTheWardsInpatientsOfTheDateWithTheirRoomThen()
        Patient()
        Assessment("20260615")
        Dim f = OpenNsApp(False)
        ' Changing the date alone refreshes the list; Row reads the new room right after.
        Ui(Sub() f.dt_sYmd.Value = New Date(2026, 6, 15))
        Assert.Equal("True|205|기록환자|1|F|2026-01-01", Row(f))
        Ui(Sub() f.dt_sYmd.Value = New Date(2026, 7, 15))
        ' A later date picks the 0701 room row (309), and the tick turns False.
        Assert.Equal("False|309|기록환자|1|F|2026-01-01", Row(f))
    End Sub

    <Fact>
    Public Sub ListLeavesOutPatientsWhoseStayHasEnded()
        ' The stay ends on 20260610, before the list date.
        Patient(endymd:="20260610")
        Dim f = OpenNsApp(False)
        Ui(Sub() f.dt_sYmd.Value = New Date(2026, 6, 15))
        ' Row returns Nothing, so the patient is absent from the list.
        Assert.Null(Row(f))
    End Sub

    <Fact>
    Public Sub OpensThePatientTheHostNames()
        Patient()
        Assessment("20260615")
        ' Opening with the chart loads both the patient and the stored assessment.
        Dim f = OpenNsApp()
        Assert.Equal($"{chart}|기록환자|010-1234-5678|True|True|True|True|True|120/80|True|True|True|False",
                     Ui(Function() String.Join("|", {f.txt_chart.Text, f.txt_suName.Text, f.txt_Tel.Text, f.opt결혼_기혼.Checked, f.opt교육_고졸.Checked,
                                                    f.opt입원경로_응급실.Checked, f.opt과거력_유.Checked, f.chk과거력_고혈압.Checked, f.txt혈압.Text,
                                                    f.opt의식_혼돈.Checked, f.chk의식_사람.Checked, f.chk의식_장소.Checked, f.chk의식_시간.Checked})))
    End Sub

    <Fact>
    Public Sub WithoutAChartNoPatientIsOpenedEvenOneWithoutAddress()
        ' Without a wj row the patient still appears in the list.
        Patient(withWj:=False)
        Dim f = OpenNsApp(False)
        Assert.NotNull(Row(f))
        ' No chart was passed, so no patient is loaded into the form.
        Assert.Equal("", Ui(Function() f.txt_chart.Text))
    End Sub

    <Fact>
    Public Sub SavesTheAssessment()
        Patient()
        ' No assessment exists yet, so the save must insert one.
        Dim f = OpenNsApp()
        Ui(Sub()
               f.opt결혼_미혼.Checked = True
               f.opt소화기_유.Checked = True
               f.chk소화기_구토.Checked = True
               f.txt혈압.Text = "130/90"
           End Sub)
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장되었습니다"))
        ' ins_ymd is today, not the admission date. Unmarried stores marry 0, and the digestive
        ' choices give sojang 100100000. The untouched date fields come back as 00010101. Sex and
        ' address are copied from the it and wj rows.
        Assert.Equal($"{itAuto}|{Format(Now, "yyyyMMdd")}|1|0|100100000|130/90|{CurrentUser.ID}|00010101|00010101|F|서울시",
                     Saved("ins_itauto, ins_ymd, ins_check, ins_marry, ins_sojang, ins_hyulab, ins_username, ins_balymd, ins_lastbesul, ins_sex, ins_juso"))
    End Sub

    <Fact>
    Public Sub SaveWithoutTheInsertRightIsRefused()
        Patient()
        Dim f = OpenNsApp()
        Dim user = CurrentUser
        user.aInsert = "0"
        ' The form checks the user it holds, so the user without insert rights is handed to it
        ' through the controller interface.
        Ui(Sub() CType(f, Controller.입퇴원간호기록지.IIbteyNsRecord).CurrentUser = user)
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        ' No row at all proves the refused save wrote nothing.
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.ins WHERE ins_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub DeletesTheOpenedAssessment()
        Patient()
        Assessment("20260615")
        Dim f = OpenNsApp()
        Click(f.btn_mDelete)
        Assert.Contains(Messages, Function(m) m.Contains("삭제되었습니다"))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.ins WHERE ins_chart = @p0", chart)))
        ' After deleting, the form is cleared as well.
        Assert.Equal("", Ui(Function() f.txt_chart.Text))
    End Sub

    <Fact>
    Public Sub DeleteWithoutAStoredAssessmentSaysSo()
        Patient()
        Dim f = OpenNsApp()
        Click(f.btn_mDelete)
        ' With no stored ins row, delete only reports that there is nothing to delete.
        Assert.Contains(Messages, Function(m) m.Contains("삭제할 정보가 없습니다"))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFormAndALaterSaveWritesNothing()
        Patient()
        Assessment("20260615")
        Dim f = OpenNsApp()
        ' Cancel empties the fields but leaves the stored row alone.
        Click(f.btn_mCancel)
        Assert.Equal("||False|", Ui(Function() String.Join("|", {f.txt_chart.Text, f.txt_Tel.Text, f.opt결혼_기혼.Checked, f.txt혈압.Text})))
        Click(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("환자가 선택되지 않았습니다"))
        ' The refused save left the original 1 and 120/80 in place.
        Assert.Equal("1|120/80", Saved("ins_marry, ins_hyulab"))
    End Sub

    <Fact>
    Public Sub PrintsTheAssessmentToThePrinterAfterSavingIt()
        Patient()
        ' Lists the PDFs already present, so Printed can tell which file this print produced.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(PdfDir, "*.pdf"))
        Dim f = OpenNsApp()
        Ui(Sub() f.txt혈압.Text = "145/95")
        Click(f.btn_mPrint)
        ' Print saves first: the typed blood pressure is already stored when the PDF text is
        ' checked.
        Assert.Equal("145/95", Saved("ins_hyulab"))
        Dim text = Printed(before, chart)
        Assert.Contains("145/95", text)
    End Sub
End Class
