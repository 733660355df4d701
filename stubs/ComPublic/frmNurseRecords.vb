' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the nursing notes of a patient's day (table ns). The list shows the day's notes; the editor
' above it takes a new note or the picked one. Mode 1 (GanhoGubun "1") keeps one narrative
' text (ns_neyong1); otherwise problem/treatment (neyong1) and activity (neyong2).
Namespace ComPublic
    Public Class frmNurseRecords
        Inherits RecordScreen

        Private ReadOnly narrative As Boolean
        Private ReadOnly txtTime As New TextBox With {.Width = 50}
        Private ReadOnly txtNeyong1 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
        Private ReadOnly txtNeyong2 As New TextBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .Dock = DockStyle.Fill}
        Private editAuto As Long
        Private nShift As Object
        Private jdIb As frmJdIb
        Private historyMode As Boolean

        Public Sub New(Optional gubun As Integer = 0)
            narrative = (gubun = 1)
            ScreenTitle = "간호기록"
            UseGrid("ns", "ns", "ymd", "일자", "time", "시간", "shift", "근무", "neyong1", If(narrative, "간호기록", "문제/처치"),
                    "neyong2", If(narrative, "", "활동/결과"), "nurse", "간호사")
            Rec.Grid.ReadOnly = True
            Rec.Grid.AllowUserToAddRows = False
            Rec.Grid.MultiSelect = False
            AddHandler Rec.Grid.CellClick, AddressOf RowPicked
            Dim btnNew = NewButton("새기록", Panel1)
            AddHandler btnNew.Click, Sub() mCancel(True)
            Dim editor As New TableLayoutPanel With {.Dock = DockStyle.Top, .Height = 130, .ColumnCount = If(narrative, 2, 3)}
            editor.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 60))
            editor.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            If Not narrative Then editor.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50))
            editor.Controls.Add(txtTime, 0, 0)
            editor.Controls.Add(txtNeyong1, 1, 0)
            If Not narrative Then editor.Controls.Add(txtNeyong2, 2, 0)
            Controls.Add(editor)
            editor.BringToFront()
            Rec.BringToFront()
            For Each t In {txtTime, txtNeyong1, txtNeyong2}
                AddHandler t.TextChanged, Sub() EditExists = True
            Next
        End Sub

        Public Sub Environment_Setting(History As Boolean, usr As cspVarSetup.clsVarSetup.userRecord, EMRSIGN As Integer,
                                       EMRSignFile As String, EMRSignAuto As String, nShift As Object, Saup As String,
                                       Weibgu As String, Chart As String, Suname As String, Yuhyung As String, Ymd As String,
                                       Jinchal As String, Sex As String, Nai As String, Ibymd As String, Teymd As String,
                                       bsCode As String, Jumin As String, Optional jdIb As frmJdIb = Nothing)
            SetPatient(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, Nai, Sex, Teymd)
            Patient.Weibgu = Weibgu & "" : Patient.Jumin = Jumin & ""
            Me.nShift = nShift
            Me.jdIb = jdIb
            historyMode = History
            Patient.Shift = CurrentShift()
        End Sub

        Private Function CurrentShift() As String
            Try
                If nShift IsNot Nothing Then Return Strings.Left(Trim(nShift.Text & ""), 1)
            Catch ex As MissingMemberException
            End Try
            Return ""
        End Function

        Public Overrides Sub mSearch()
            MyBase.mSearch()
            ClearEditor()
        End Sub

        Private Sub RowPicked(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse historyMode Then Return
            Dim row = Rec.Grid.Rows(e.RowIndex)
            Dim tg = TryCast(row.Tag, Object())
            If tg Is Nothing OrElse row.Cells("ymd").Value & "" <> Patient.Ymd Then Return
            editAuto = CLng(tg(0))
            txtTime.Text = row.Cells("time").Value & ""
            txtNeyong1.Text = row.Cells("neyong1").Value & ""
            txtNeyong2.Text = row.Cells("neyong2").Value & ""
            EditExists = False
        End Sub

        Private Sub ClearEditor()
            editAuto = 0
            txtTime.Text = Now.ToString("HHmm")
            txtNeyong1.Text = "" : txtNeyong2.Text = ""
            EditExists = False
        End Sub

        Public Overloads Function mSave(ask As Boolean) As Boolean
            Return MyBase.mSave()
        End Function

        Protected Overrides Function DoSave() As Boolean
            Dim p = Patient
            Dim n1 = RTrim(txtNeyong1.Text), n2 = RTrim(txtNeyong2.Text)
            If Trim(n1) = "" AndAlso Trim(n2) = "" Then Return False
            Dim sh = CurrentShift()
            If editAuto > 0 Then
                Exec("UPDATE ns SET ns_time = @time, ns_shift = @sh, ns_neyong1 = @n1, ns_neyong2 = @n2, " &
                     $"ns_upuser = @UserID, ns_update = {NowSql} WHERE ns_auto = @editAuto",
                     param:=New With {.time = txtTime.Text, sh, n1, n2, p.UserID, editAuto})
            Else
                editAuto = Exec("INSERT INTO ns (ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_time, ns_teymd, ns_yuhyung, ns_bscode, ns_jinchal, " &
                    "ns_suname, ns_jumin, ns_nurse, ns_neyong1, ns_neyong2, ns_username, ns_dc, ns_indate, ns_shift) VALUES (" &
                    "@Saup, @Chart, @Ibymd, @Ymd, @time, @Teymd, @Yuhyung, " &
                    "@bsCode, @Jinchal, @Suname, @Jumin, @UserName, @n1, @n2, " &
                    $"@UserID, '0', {NowSql}, @sh)",
                    param:=New With {p.Saup, p.Chart, p.Ibymd, p.Ymd, .time = txtTime.Text, p.Teymd, p.Yuhyung, p.bsCode, p.Jinchal,
                                     p.Suname, p.Jumin, p.UserName, n1, n2, p.UserID, sh})
            End If
            If jdIb IsNot Nothing Then jdIb.SetColor_BsDataExists(p.Ymd)
            Return True
        End Function

        Protected Overrides Sub DoDelete()
            If editAuto > 0 Then
                Exec($"UPDATE ns SET ns_dc = '1', ns_dcuser = @UserID, ns_dcdate = {NowSql} WHERE ns_auto = @editAuto", param:=New With {Patient.UserID, editAuto})
            Else
                MyBase.DoDelete()
            End If
        End Sub

        Public Overloads Sub mCancel(Optional keepList As Boolean = True)
            ClearEditor()
        End Sub

        ' A phrase picked in frmNurseCode: chk "1" goes to problem/treatment, "2" to activity.
        Public Sub CodeRecord(chk As String, nurseString As String)
            Dim box = If(narrative OrElse chk <> "2", txtNeyong1, txtNeyong2)
            box.Text = If(Trim(box.Text) = "", "", box.Text & vbCrLf) & nurseString
        End Sub

        Public Sub CodeRecord2(chk As String, nurseString1 As String, nurseString2 As String)
            If Trim(nurseString1) <> "" Then CodeRecord("1", nurseString1)
            If Trim(nurseString2) <> "" Then CodeRecord(If(narrative, "1", "2"), nurseString2)
        End Sub

        ' Picks several stored phrases (cc, gubun 07) at once; cc_etc1 "2" marks activity phrases.
        Public Sub CC_Kicho()
            Dim dt = Sel("SELECT cc_bunryu, cc_myung, cc_etc1 FROM cc WHERE cc_gubun = '07' ORDER BY cc_bunryu, cc_code")
            Using f As New Form With {.Text = "상용구 묶음", .Width = 420, .Height = 480, .StartPosition = FormStartPosition.CenterParent}
                Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
                For Each r As DataRow In dt.Rows
                    list.Items.Add("[" & Trim(r(0) & "") & "] " & Trim(r(1) & ""))
                Next
                Dim ok As New Button With {.Text = "추가", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
                f.Controls.Add(list) : f.Controls.Add(ok) : f.AcceptButton = ok
                If f.ShowDialog(Me) <> DialogResult.OK Then Return
                For Each i As Integer In list.CheckedIndices
                    CodeRecord(If(Trim(dt.Rows(i)(2) & "") = "2", "2", "1"), Trim(dt.Rows(i)(1) & ""))
                Next
            End Using
        End Sub

        Public Overloads Sub History(ymd As String, all As Boolean, showOnly As Boolean)
            historyMode = True
            MyBase.History(ymd, all)
        End Sub

        Public Sub History1(ymd As String, all As Boolean, showOnly As Boolean, mine As Boolean)
            historyMode = True
            MyBase.History(ymd, all)
        End Sub
    End Class
End Namespace
