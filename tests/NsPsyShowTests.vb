' NsPsyShow → frmBatchNsPsy (modal): the day's sent-in nursing records (ns_etc2), confirmed or undone by the ward nurse.
Imports System.Threading
Imports cspModCommon
Imports lannoLia

Public Class NsPsyShowTests
    Implements IDisposable

    Private ReadOnly chart As String = NewChart()
    ''' <summary>
    ''' The form lists the current day's records, so Sent dates them today unless given day.
    ''' </summary>
    Private ReadOnly ymd As String = Format(Now, "yyyyMMdd")

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Pump(100)
    End Sub

    ' A record sent in (ns_etc2 = the sending program's key) by sender; etc3 '1' once confirmed.
    Private Function Sent(c As String, Optional etc3 As String = "0", Optional etc2 As String = "7", Optional day As String = Nothing,
                          Optional dc As String = "0", Optional sender As String = "간호사", Optional time As String = "930") As Long
        ' By default the record is unconfirmed, not discontinued, sent by 간호사 at 930, which the
        ' list shows as 09:30.
        Sql("INSERT INTO cs2002.ns (ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_dup, ns_time, ns_bscode, ns_suname, ns_neyong1, ns_etc2, ns_etc3, ns_etc4, ns_dc) VALUES ('01', @p0, '20260101', @p1, 1, @p2, '101010101', '정신환자', '불안 호소', @p3, @p4, @p5, @p6)",
            c, If(day, ymd), time, etc2, etc3, sender, dc)
        ' MAX(ns_auto) per chart is the row just inserted, because each call in a test uses a
        ' different chart suffix.
        Return CLng(Scalar("SELECT MAX(ns_auto) FROM cs2002.ns WHERE ns_chart = @p0", c))
    End Function

    ' The entry point shows the form modally: open it beside the test and wait for it.
    Private Function OpenPsy() As frmBatchNsPsy
        CloseAll()
        Messages.Clear()
        ' The modal form blocks Host.Open, so it runs on a background task while this thread polls
        ' for the form, as in the checklist tests.
        Tasks.Task.Run(Sub() Ui(Sub() Launcher.Host.Open("NsPsyShow", CurrentUser)))
        For i = 1 To 100
            Dim f = Ui(Function() Application.OpenForms.OfType(Of frmBatchNsPsy)().FirstOrDefault())
            If f IsNot Nothing Then Pump() : Return f
            Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ' The listed rows of this test's charts as "tick|chart|time|problem|sender|auto".
    Private Function Rows(f As frmBatchNsPsy) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.sprList.Sheets(0)
                      ' Reads a cell's display text by column name, so the checks do not depend on
                      ' column order.
                      Dim t = Function(r As Integer, c As String) sv.Cells(r, sv.Columns(c).Index).Text
                      ' StartsWith keeps rows of suffixed charts such as chart & "P" and drops
                      ' other tests' records of the same day.
                      Return Enumerable.Range(0, sv.RowCount).Where(Function(r) t(r, "차트번호").StartsWith(chart)) _
                          .Select(Function(r) String.Join("|", CBool(sv.Cells(r, 0).Value), t(r, "차트번호"), t(r, "시간"), t(r, "간호문제"), t(r, "전송자"), t(r, "auto"))).ToList()
                  End Function)
    End Function

    Private Function State(ParamArray autos As Long()) As String
        ' The etc3 flags in ns_auto order, for example 1|0 when only the first is confirmed.
        Return CStr(Scalar($"SELECT GROUP_CONCAT(ns_etc3 ORDER BY ns_auto SEPARATOR '|') FROM cs2002.ns WHERE ns_auto IN ({String.Join(",", autos)})"))
    End Function

    <Fact>
    Public Sub OpeningListsTodaysUnprocessedSentInRecordsAndProcessedOnesOnRequest()
        Dim a = Sent(chart)
        Dim b = Sent(chart & "P", etc3:="1")
        ' Missing ns_etc2 leaves this row out, like the discontinued row and yesterday's row
        ' below; only a is listed.
        Sent(chart & "N", etc2:="")
        Sent(chart & "D", dc:="1")
        Sent(chart & "Y", day:=Format(Now.AddDays(-1), "yyyyMMdd"))
        Dim f = OpenPsy()
        Assert.Equal({$"True|{chart}|09:30|불안 호소|간호사|{a}"}, Rows(f))
        Ui(Sub()
               f.opt미처리.Checked = False
               f.opt처리.Checked = True
           End Sub)
        Click(f.btnSearch)
        Assert.Equal({$"True|{chart}P|09:30|불안 호소|간호사|{b}"}, Rows(f))
        ' In the processed view the save button turns into the undo action.
        Assert.Equal("처리취소", Ui(Function() f.btnSave.Text))
    End Sub

    <Fact>
    Public Sub ConfirmsTheTickedRecordsWithTheNurseAndUndoesThem()
        Dim a = Sent(chart)
        Dim b = Sent(chart & "B")
        Dim f = OpenPsy()
        TickOnly(f, chart)
        Click(f.btnSave)
        ' Confirming sets etc3 to 1 and stores the chosen nurse and the current user as both
        ' writer and updater.
        Assert.Equal("1|간호사|NURSE|NURSE", Scalar("SELECT CONCAT_WS('|', ns_etc3, ns_nurse, ns_username, ns_upuser) FROM cs2002.ns WHERE ns_auto = @p0", a))
        ' Each change writes one log row with index U and the new etc3.
        Assert.Equal("U|1", Scalar("SELECT CONCAT(GROUP_CONCAT(ns_logindex), '|', MAX(ns_etc3)) FROM cs2002.nslogs WHERE ns_auto = @p0", a))
        Assert.Equal("1|0", State(a, b))
        ' The confirmed record leaves the unprocessed list.
        Assert.Empty(Rows(f))

        Ui(Sub()
               f.opt미처리.Checked = False
               f.opt처리.Checked = True
           End Sub)
        Click(f.btnSearch)
        TickOnly(f, chart)
        Click(f.btnSave)
        ' Undo puts etc3 back to 0, and the log gains a second U row.
        Assert.Equal("0|0", State(a, b))
        Assert.Equal("U,U", Scalar("SELECT GROUP_CONCAT(ns_logindex) FROM cs2002.nslogs WHERE ns_auto = @p0", a))
    End Sub

    ' Leaves only the row of the chart ticked (other records of the day are not this test's).
    Private Sub TickOnly(f As frmBatchNsPsy, c As String)
        Ui(Sub()
               Dim sv = f.sprList.Sheets(0)
               For r = 0 To sv.RowCount - 1
                   ' The second = compares, so a row is ticked only on an exact chart match; chart
                   ' & "B" stays unticked.
                   sv.Cells(r, 0).Value = sv.Cells(r, sv.Columns("차트번호").Index).Text = c
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClickUnticksAllThenTicksAllAgain()
        Dim a = Sent(chart)
        Dim b = Sent(chart & "B")
        Dim f = OpenPsy()
        ' Rows start ticked, and each header click flips them all; the third click leaves all
        ' unticked.
        ClickCell(f.sprList, 0, 0, header:=True)
        Assert.Equal({"False", "False"}, Rows(f).Select(Function(r) r.Split("|"c)(0)))
        ClickCell(f.sprList, 0, 0, header:=True)
        Assert.Equal({"True", "True"}, Rows(f).Select(Function(r) r.Split("|"c)(0)))
        ClickCell(f.sprList, 0, 0, header:=True)
        Click(f.btnSave)
        ' Saving with nothing ticked changes neither record.
        Assert.Equal("0|0", State(a, b))
    End Sub

    <Fact>
    Public Sub NurseBoxListsTheActiveWardNursesAndLimitsTheListToTheChosenSender()
        ' Two ward members: one active until 99991231 and one who left in 2020.
        Sql("INSERT INTO cs2002.member (user_id, user_name, user_bu, user_jungji) VALUES (@p0, @p1, '11', '99991231'), (@p2, '퇴직간호사', '11', '20200101')", "N" & chart, "송" & chart, "X" & chart)
        Try
            Sent(chart, sender:="간호사")
            Sent(chart & "S", sender:="송" & chart)
            Dim f = OpenPsy()
            Assert.Equal(2, Rows(f).Count)
            ' OnEnter is protected; calling it makes the combo load the nurse list.
            Ui(Sub() f.cmbNurse.GetType().GetMethod("OnEnter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmbNurse, {EventArgs.Empty}))
            ' The combo is bound to a BindingSource over an id-to-name dictionary.
            Dim names = Ui(Function() CType(CType(f.cmbNurse.DataSource, BindingSource).DataSource, Dictionary(Of String, String)))
            Assert.Equal("간호사", names("NURSE"))
            Assert.Equal("송" & chart, names("N" & chart))
            Assert.False(names.ContainsKey("X" & chart))
            ' The current user is preselected.
            Assert.Equal("NURSE", Ui(Function() CStr(f.cmbNurse.SelectedValue)))
            Ui(Sub() f.cmbNurse.SelectedValue = "N" & chart)
            Click(f.btnSearch)
            ' Choosing a nurse limits the list to records whose sender matches that nurse's name.
            Assert.Equal({chart & "S"}, Rows(f).Select(Function(r) r.Split("|"c)(1)))
        Finally
            ' Only the two added members are removed; the shared NURSE member stays.
            Sql("DELETE FROM cs2002.member WHERE user_id IN (@p0, @p1)", "N" & chart, "X" & chart)
        End Try
    End Sub

    <Fact>
    Public Sub ConfirmingNeedsTheInputRightAndANurse()
        Dim a = Sent(chart)
        Dim f = OpenPsy()
        Ui(Sub() f.cmbNurse.Text = "")
        Click(f.btnSave)
        ' A blank nurse stops the confirm before the rights check is reached.
        Assert.Contains(Messages, Function(m) m.Contains("담당간호사를 입력하세요"))
        Ui(Sub()
               f.cmbNurse.Text = "간호사"
               f.WRUsrR.aInsert = "0"
           End Sub)
        Click(f.btnSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        ' Neither refused save changed the record.
        Assert.Equal("0", State(a))
    End Sub

    <Fact>
    Public Sub SearchWithoutTheSelectRightListsNothing()
        Sent(chart)
        Dim f = OpenPsy()
        Ui(Sub()
               f.WRUsrR.aSelect = "0"
               f.opt미처리.Checked = False
               f.opt처리.Checked = True
           End Sub)
        Click(f.btnSearch)
        Assert.Contains(Messages, Function(m) m.Contains("`조회`권한이 없습니다"))
        ' The label stays as it is, so the refused search did not switch to the processed view.
        Assert.Equal("저장", Ui(Function() f.btnSave.Text))
    End Sub
End Class
