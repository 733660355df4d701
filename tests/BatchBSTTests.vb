' BatchBST → frmBatchBST: the day's inpatients with BST orders, entering and saving their results, printing.
Imports cspModCommon
Imports lannoLia

Public Class BatchBSTTests
    ''' <summary>
    ''' Each test instance gets a new chart; extra patients in a test reuse it with a suffix.
    ''' </summary>
    Private ReadOnly chart As String = NewChart()
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")
    Private ReadOnly ym As String = Format(Now, "yyyyMM")

    ' An admitted patient with a visit today and, unless code is empty, an order of that code (BSTC is a C3710 BST).
    Private Sub Patient(c As String, Optional code As String = "BSTC", Optional ilto As Integer = 2)
        ' Only the jr and jy monthly tables are needed here; they are cloned from the 202612 ones.
        For Each t In {"jr", "jy"}
            If ym <> "202612" Then Sql($"CREATE TABLE IF NOT EXISTS jinryo01.{t}{ym} LIKE jinryo01.{t}202612")
        Next
        ' INSERT IGNORE makes both codes available on every run: BSTC maps to C3710 and NOBST does
        ' not.
        Sql("INSERT IGNORE INTO cs2002.yj (ys_code, ys_myung, jk_ycode) VALUES ('BSTC', '혈당검사', 'C3710'), ('NOBST', '기타', 'X0000')")
        Sql("INSERT INTO cs2002.it (it_saup, it_chart, it_suname, it_ibymd, it_fymd, it_bscode, it_gubun, it_jinchal) VALUES ('01', @p0, @p1, '20260101', '20260101', '1010101', '1', '01')", c, c & "환자")
        ' The new admission's it_auto links the ich and bsh rows to it.
        Dim itAuto = Scalar("SELECT MAX(it_auto) FROM cs2002.it WHERE it_chart = @p0", c)
        Sql("INSERT INTO cs2002.ich (ch_itauto, ch_saup, ch_chart, ch_ibymd, ch_yuhyung, ch_jabo, ch_kwamok, ch_startymd) VALUES (@p0, '01', @p1, '20260101', '04', '0', '01', '20260101')", itAuto, c)
        ' bscode 1010101 is what appears as room 101 in the list.
        Sql("INSERT INTO cs2002.bsh (bsh_itauto, bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, @p1, '20260101', '20260101', '1010101')", itAuto, c)
        Sql($"INSERT INTO jinryo01.jr{ym} (jr_saup, jr_weibgu, jr_chart, jr_ymd, jr_yuhyung, jr_jinchal, jr_suname, jr_sex, jr_age) VALUES ('01', '1', @p0, @p1, '1', '01', @p2, 'F', '70')", c, ymd, c & "환자")
        ' With an empty code, the patient has a visit but no order.
        If code = "" Then Return
        Dim jr = Scalar($"SELECT MAX(jr_auto) FROM jinryo01.jr{ym} WHERE jr_chart = @p0", c)
        ' ilto is the order's daily count, which the list shows in its count column.
        Sql($"INSERT INTO jinryo01.jy{ym} (jy_jrauto, jy_saup, jy_weibgu, jy_chart, jy_ymd, jy_yuhyung, jy_jinchal, jy_yscode, jy_ilto) VALUES (@p0, '01', '1', @p1, @p2, '1', '01', @p3, @p4)", jr, c, ymd, code, ilto)
    End Sub

    Private Function OpenBst() As frmBatchBST
        Return Open(Of frmBatchBST)("BatchBST")
    End Function

    Private Sub Press(b As DevComponents.DotNetBar.ButtonItem)
        ' ButtonItem is a DotNetBar item rather than a Control, so RaiseClick is used in place of
        ' a click.
        Ui(Sub() b.RaiseClick())
        Pump(100)
    End Sub

    Private Function RowOf(f As frmBatchBST, c As String) As Integer
        Return Ui(Function()
                      Dim sv = f.spr_List.Sheets(0)
                      ' Column 1 holds the chart, and DefaultIfEmpty gives -1 when no row has it.
                      Return Enumerable.Range(0, sv.RowCount).Where(Function(r) sv.Cells(r, 1).Text = c).DefaultIfEmpty(-1).First()
                  End Function)
    End Function

    ' Row of the chart as "room|name|sex/age|daily count|time glucose user …".
    Private Function Shown(f As frmBatchBST, c As String) As String
        Dim r = RowOf(f, c)
        Return Ui(Function()
                      Dim sv = f.spr_List.Sheets(0)
                      ' Columns 1, 5 and 6 are left out; column 5 is the glucose cell that the
                      ' save tests fill.
                      Return String.Join("|", {0, 2, 3, 4, 7, 8, 9, 10, 11}.Select(Function(k) sv.Cells(r, k).Text))
                  End Function)
    End Function

    <Fact>
    Public Sub ListsThePatientsWithBstOrdersAndTheDaysReadings()
        Patient(chart, ilto:=3)
        Patient(chart & "X", code:="NOBST")
        ' Three readings are inserted for today: 07:30 with 110, 06:30 with no glucose, and 06:00
        ' with 300 but vs_dc '1'.
        Sql("INSERT INTO cs2002.vs (vs_chart, vs_ymd, vs_time, vs_glucose, vs_username, vs_dc) VALUES (@p0, @p1, '0730', '110', 'NURSE', '0'), (@p0, @p1, '0630', '', 'NURSE', '0'), (@p0, @p1, '0600', '300', 'NURSE', '1')", chart, ymd)
        Dim f = OpenBst()
        ' Only the 07:30 reading is shown; the blank reading and the one with vs_dc 1 are not, and
        ' the count column shows the order's ilto of 3.
        Assert.Equal("101|" & chart & "환자|F/70|3|07:30|110|NURSE||", Shown(f, chart))
        ' A patient whose order code does not map to C3710 is not listed.
        Assert.Equal(-1, RowOf(f, chart & "X"))
    End Sub

    <Fact>
    Public Sub SavesTheEnteredResultsAndUpdatesTheSameTime()
        Patient(chart)
        Patient(chart & "N")
        Dim f = OpenBst()
        Ui(Sub()
               ' dt_sTime is the time stored with the entered value: 11:15 becomes vs_time 1115.
               f.dt_sTime.Value = Today.AddHours(11).AddMinutes(15)
               ' Only the first patient gets a value, so the second must get no vs row.
               f.spr_List.Sheets(0).Cells(RowOf(f, chart), 5).Value = "135"
           End Sub)
        Press(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("저장을 완료"))
        Assert.Equal("1115|135|2|1|D|NURSE", Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', vs_time, vs_glucose, vs_etc1, vs_etc2, vs_shift, vs_username)) FROM cs2002.vs WHERE vs_chart = @p0", chart))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.vs WHERE vs_chart = @p0", chart & "N")))
        ' The reading is also written to the first glucose slot of the day's nstpr row.
        Assert.Equal("135|1115", Scalar("SELECT CONCAT_WS('|', ntpr_glucose1, ntpr_glucosetime1) FROM cs2002.nstpr WHERE ntpr_chart = @p0 AND ntpr_ymd = @p1", chart, ymd))
        Assert.Contains("11:15|135", Shown(f, chart))

        ' Saving a new value at the same time updates the existing row instead of adding one, and
        ' vs_upuser records the user.
        Ui(Sub() f.spr_List.Sheets(0).Cells(RowOf(f, chart), 5).Value = "142")
        Press(f.btn_mSave)
        Assert.Equal("1115|142|NURSE", Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', vs_time, vs_glucose, vs_upuser)) FROM cs2002.vs WHERE vs_chart = @p0", chart))
    End Sub

    <Fact>
    Public Sub SaveWithoutTheInputRightIsRefused()
        Patient(chart)
        Dim f = OpenBst()
        Ui(Sub()
               ' The form's user record loses the input right before the save.
               f.mUsrR.aInsert = "0"
               f.spr_List.Sheets(0).Cells(RowOf(f, chart), 5).Value = "135"
           End Sub)
        Press(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Equal(0L, Convert.ToInt64(Scalar("SELECT COUNT(*) FROM cs2002.vs WHERE vs_chart = @p0", chart)))
    End Sub

    <Fact>
    Public Sub PrintsTheListToThePrinter()
        Patient(chart)
        Dim dir = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The PDF folder under the user profile is watched, starting from the files already there.
        Dim before = New HashSet(Of String)(IO.Directory.GetFiles(dir, "*.pdf"))
        Dim f = OpenBst()
        Press(f.btn_mPrint)
        Dim found = False
        ' Polls up to 60 times at 500 ms, about 30 seconds, for a file that is not in the earlier
        ' set.
        For i = 1 To 60
            found = IO.Directory.GetFiles(dir, "*.pdf").Any(Function(x) Not before.Contains(x))
            If found Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.True(found)
    End Sub
End Class
