' GumsaResultReadLoad → frmGumsaResultRead: one test kind's results (e.g. HbA1c) over a date range from the month tables.
Imports cspModCommon
Imports lannoLia

Public Class GumsaResultReadLoadTests
    Implements IDisposable

    ''' <summary>
    ''' "8" plus the tick count modulo 10,000,000, padded to seven digits; ticks ending in …1234567
    ''' give chart 81234567. sfx (here 234567) keys the codes and kind name, so each run's rows are
    ''' its own.
    ''' </summary>
    Private ReadOnly chart As String = "8" & (DateTime.Now.Ticks Mod 10000000).ToString("0000000")
    Private ReadOnly sfx As String = chart.Substring(2)
    Private ReadOnly kind As String = "당화혈색소" & sfx

    Public Sub New()
        ' The kind lists EDI codes; jk maps each order code to its EDI code from a date on.
        Sql("INSERT INTO cs2002.basedata (bd_gubun, bd_code, bd_code2, bd_myung) VALUES ('검사실결과코드등록', @p0, @p1, @p2), ('검사실결과코드등록', @p0, @p3, @p2)", "G" & sfx, "E" & sfx & "A", kind, "E" & sfx & "B")
        ' Order codes L…1 and L…2 map to the kind's two EDI codes from 20200101; L…9 maps to
        ' OTHER, a code outside the kind.
        Sql("INSERT INTO cs2002.jk (jk_code, jk_ymd, jk_ycode) VALUES (@p0, '20200101', @p1), (@p2, '20200101', @p3), (@p4, '20200101', 'OTHER')", "L" & sfx & "1", "E" & sfx & "A", "L" & sfx & "2", "E" & sfx & "B", "L" & sfx & "9")
    End Sub

    ' The kind would stay in every later user's kind list.
    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM cs2002.basedata WHERE bd_gubun = '검사실결과코드등록' AND bd_code = @p0", "G" & sfx)
    End Sub

    Private Sub Patient(c As String, bscode As String, Optional moved As String = "")
        ' The name is 검 plus the chart from its third character on, which is what the expected
        ' rows rebuild.
        Sql("INSERT INTO cs2002.wj (wj_chart, wj_suname, wj_sex, wj_birthday) VALUES (@p0, @p1, 'F', '19500101')", c, "검" & c.Substring(2))
        Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20261101', '20261101', @p1)", c, bscode)
        ' A second bsh row from 20261201 records a ward move, so results after that date are
        ' expected to show the new room.
        If moved <> "" Then Sql("INSERT INTO cs2002.bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, '20261101', '20261201', @p1)", c, moved)
    End Sub

    Private Sub Result(c As String, ymd As String, code As String, value As String, Optional weibgu As String = "1", Optional dc As String = "0")
        Dim ym = Left(ymd, 6)
        Ui(Sub()
               ' Results live in per-month ch/la tables, so both are created for the result's
               ' yyyyMM before inserting.
               modCommon.TableCreate(modCommon.myCon, "", "cs2002", "ch" & ym)
               modCommon.TableCreate(modCommon.myCon, "", "cs2002", "la" & ym)
           End Sub)
        Sql($"INSERT INTO cs2002.ch{ym} (ch_saup, ch_weibgu, ch_gubun, ch_chart, ch_ymd, ch_dup, ch_jinchal, ch_yscode, ch_myung, ch_dc) VALUES ('01', @p0, '03', @p1, @p2, 1, '01', @p3, @p4, @p5)", weibgu, c, ymd, code, "검사" & code, dc)
        ' The la result is linked to the ch order just inserted through MAX(ch_auto) for this
        ' chart.
        Sql($"INSERT INTO cs2002.la{ym} (la_chauto, la_chart, la_ymd, la_values, la_jungsang) SELECT MAX(ch_auto), @p0, @p1, @p2, '4.0-6.0' FROM cs2002.ch{ym} WHERE ch_chart = @p0", c, ymd, value)
    End Sub

    Private Function Search(Optional forChart As String = Nothing, Optional ward As Integer = 0) As List(Of String)
        Dim f = Open(Of frmGumsaResultRead)("GumsaResultReadLoad")
        Ui(Sub()
               ' Picks the first combo item whose text equals this run's kind.
               f.cmbKind.SelectedIndex = Enumerable.Range(0, f.cmbKind.Items.Count).First(Function(i) f.cmbKind.Items(i).ToString() = kind)
               f.dtiSym.Value = #2026-11-01#
               f.dtiEym.Value = #2026-12-15#
               f.txtChart.Text = If(forChart, "")
               ' Ward index 0 is the unfiltered choice the tests use by default; index 1 is
               ' asserted to keep only ward 101.
               f.cmbWard.SelectedIndex = ward
           End Sub)
        Click(f.btnSearch)
        Return Ui(Function()
                      Dim sv = f.sprList.Sheets(0)
                      Dim cols = {"차트번호", "수진자", "성/나이", "일자", "병실", "외/입", "코드", "결과", "정상범위"}
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) String.Join("|", cols.Select(Function(n) sv.Cells(r, sv.Columns(n).Index).Text))).ToList()
                  End Function)
    End Function

    <Fact>
    Public Sub ListsTheKindsResultsOverTheMonthsOfThePeriod()
        Patient(chart, "101010101", "101020201")
        Result(chart, "20261110", "L" & sfx & "1", "6.5")
        Result(chart, "20261203", "L" & sfx & "2", "7.1")
        Result(chart, "20261203", "L" & sfx & "9", "120")
        Result(chart, "20261204", "L" & sfx & "1", "")
        Result(chart, "20261205", "L" & sfx & "1", "8.0", dc:="1")
        Result(chart, "20261020", "L" & sfx & "1", "5.9")
        Result(chart, "20261207", "L" & sfx & "1", "6.8", weibgu:="2")
        Dim n = "검" & chart.Substring(2)
        ' Of the seven results only three are expected: the L…9 (OTHER) row, the empty value, the
        ' dc = 1 row and the 20261020 result before the period are all left out. Patient columns
        ' are blank after the first row, the 12-03 row shows the moved-to room, and the weibgu 2
        ' result shows 미등록 and 외래.
        Assert.Equal({$"{chart}|{n}|F/76|2026-11-10|101/0101/01|입원|L{sfx}1|6.5|4.0-6.0",
                      $"|||2026-12-03|101/0202/01|입원|L{sfx}2|7.1|4.0-6.0",
                      $"|||2026-12-07|미등록|외래|L{sfx}1|6.8|4.0-6.0"}, Search(chart))
    End Sub

    <Fact>
    Public Sub AnOrderCodeCountsByItsLatestMappingUpToTheResultDate()
        ' M… maps to the kind until 20261201 and to OTHER from then on, so the 11-10 result counts
        ' and the 12-05 one does not.
        Sql("INSERT INTO cs2002.jk (jk_code, jk_ymd, jk_ycode) VALUES (@p0, '20200101', @p1), (@p0, '20261201', 'OTHER')", "M" & sfx, "E" & sfx & "A")
        Patient(chart, "101010101")
        Result(chart, "20261110", "M" & sfx, "6.1")
        Result(chart, "20261205", "M" & sfx, "6.2")
        Assert.Equal({"6.1"}, Search(chart).Select(Function(r) r.Split("|"c)(7)))
    End Sub

    <Fact>
    Public Sub AWardChoiceKeepsThatWardsInpatients()
        ' Same digits as chart but with a leading 9, placed in ward 201 so the ward choice can
        ' leave it out.
        Dim other = "9" & chart.Substring(1)
        Patient(chart, "101010101")
        Patient(other, "201010101")
        Result(chart, "20261110", "L" & sfx & "1", "6.5")
        Result(other, "20261110", "L" & sfx & "1", "9.9")
        Assert.Equal(2, Search().Count)
        Assert.Equal({chart}, Search(ward:=1).Select(Function(r) r.Split("|"c)(0)))
    End Sub
End Class
