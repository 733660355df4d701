' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the patient basic checklist (점검기록) hosted by frmEMRWardRecord. It edits the rows of
' nsdrg that lannoLia.frmNsDRG shows (nsd_nsauto = 0, nsd_ymd = '99991231'):
' D-01..D-10 and G-01..G-03 with the chosen level's column + 1 in nsd_value (value 2 is the first level), E-11/E-12 (bowel) and
' E-21/E-22 (bladder) control, M with the remark in nsd_value.
Namespace ComPublic
    Public Class frmNsDRG
        Inherits RecordScreen

        Private Const BaseYmd As String = "99991231"
        Private ReadOnly Sheet As New DataGridView With {.AllowUserToAddRows = False, .RowHeadersVisible = False,
            .ReadOnly = True, .Dock = DockStyle.Fill, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        Private ReadOnly txtBigo As New TextBox With {.Multiline = True, .Dock = DockStyle.Bottom, .Height = 60}
        Private ReadOnly codes As New List(Of String)
        Private ReadOnly optionCount As New List(Of Integer)

        ' nShift: the host's shift selector (the checklist itself is not per shift).
        Public Sub New(Optional nShift As Object = Nothing)
            ScreenTitle = "환자기본점검표"
            btnDelete.Visible = False
            Sheet.Columns.Add("item", "항목")
            Sheet.Columns(0).Width = 220
            For Each h In {"완전자립", "감독필요", "약간의도움", "상당한도움", "전적인도움", "행위발생안함"}
                Sheet.Columns.Add(h, h)
            Next
            Dim adl = {"옷벗고 입기", "세수하기", "양치질하기", "목욕하기", "식사하기", "체위변경하기", "일어나 앉기", "옮겨앉기", "방밖으로 나오기", "화장실 사용하기"}
            For i = 0 To 9 : AddItem("D-" & Format(i + 1, "00"), "D" & (i + 1) & ". " & adl(i), 6) : Next
            AddItem("E-1", "E. 대변조절 (1 조절함, 2 조절못함)", 2)
            AddItem("E-2", "E. 소변조절 (1 조절함, 2 조절못함)", 2)
            Dim pain = {"경미한 통증", "중증도의 통증", "격렬하거나 참을수 없는 통증"}
            For i = 0 To 2 : AddItem("G-" & Format(i + 1, "00"), "G" & (i + 1) & ". " & pain(i) & " (1 없음, 2 가끔, 3 매일)", 3) : Next
            AddHandler Sheet.CellClick, AddressOf Pick
            Dim p As New Panel
            p.Controls.Add(Sheet)
            p.Controls.Add(New Label With {.Text = "M. 비고", .Dock = DockStyle.Bottom, .Height = 18})
            p.Controls.Add(txtBigo)
            Body(p)
            AddHandler txtBigo.TextChanged, Sub() EditExists = True
        End Sub

        Private Sub AddItem(code As String, label As String, n As Integer)
            codes.Add(code) : optionCount.Add(n)
            Dim r = Sheet.Rows(Sheet.Rows.Add(label))
            For c = n + 1 To 6 : r.Cells(c).Style.BackColor = Color.WhiteSmoke : Next
        End Sub

        ' One choice per row: clicking a level marks it and clears the others.
        Private Sub Pick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 1 OrElse e.ColumnIndex > optionCount(e.RowIndex) Then Return
            Dim r = Sheet.Rows(e.RowIndex), was = r.Cells(e.ColumnIndex).Value & ""
            For c = 1 To 6 : r.Cells(c).Value = "" : Next
            If was = "" Then r.Cells(e.ColumnIndex).Value = "●"
            EditExists = True
        End Sub

        Private Sub ClearSheet()
            For Each r As DataGridViewRow In Sheet.Rows
                For c = 1 To 6 : r.Cells(c).Value = "" : Next
            Next
            txtBigo.Text = ""
        End Sub

        Protected Overrides Sub DoLoad(p As PatientCtx, fromYmd As String, toYmd As String)
            ClearSheet()
            If p.Chart <> "" Then
                Dim dt = Sel("SELECT nsd_code, nsd_value FROM nsdrg WHERE nsd_nsauto = 0 AND nsd_chart = @Chart AND nsd_ymd = @BaseYmd AND nsd_dc <> '1' ORDER BY nsd_auto", param:=New With {p.Chart, BaseYmd})
                For Each r As DataRow In dt.Rows
                    Dim code = Trim(r(0) & ""), v = Trim(r(1) & "")
                    If code = "M" Then txtBigo.Text = v : Continue For
                    Dim i = codes.IndexOf(If(code.StartsWith("E"), Strings.Left(code, 3), code))
                    Dim level = If(code.StartsWith("E"), CInt(Val(Mid(code, 4, 1))), CInt(Val(v)) - 1)
                    If i >= 0 AndAlso level >= 1 AndAlso level <= optionCount(i) Then Sheet.Rows(i).Cells(level).Value = "●"
                Next
            End If
            Sheet.CurrentCell = Nothing
            EditExists = False
        End Sub

        Protected Overrides Function DoSave() As Boolean
            Dim p = Patient
            Dim ins = Sub(code As String, value As String)
                          Exec("INSERT INTO nsdrg (nsd_nsauto, nsd_ymd, nsd_chart, nsd_suname, nsd_sex, nsd_nai, nsd_bscode, nsd_code, nsd_value, nsd_chk, nsd_dc, nsd_inuser, nsd_indate, nsd_comname) " &
                               $"VALUES (0, @BaseYmd, @Chart, @Suname, @Sex, @Nai, @bsCode, @code, @value, '1', '0', @UserID, {NowSql}, @MachineName)",
                               param:=New With {BaseYmd, p.Chart, p.Suname, p.Sex, p.Nai, p.bsCode, code, value, p.UserID, Environment.MachineName})
                      End Sub
            Exec($"UPDATE nsdrg SET nsd_dc = '1', nsd_upuser = @UserID, nsd_update = {NowSql} WHERE nsd_nsauto = 0 AND nsd_chart = @Chart AND nsd_ymd = @BaseYmd AND nsd_dc <> '1'",
                 param:=New With {p.UserID, p.Chart, BaseYmd})
            For i = 0 To codes.Count - 1
                For c = 1 To optionCount(i)
                    If Sheet.Rows(i).Cells(c).Value & "" <> "" Then
                        If codes(i).StartsWith("E") Then ins(codes(i) & c, "1") Else ins(codes(i), (c + 1).ToString())
                    End If
                Next
            Next
            If Trim(txtBigo.Text) <> "" Then ins("M", Trim(txtBigo.Text))
            Return True
        End Function

        Public Overrides Sub mCancel()
            mSearch()
        End Sub

        Public Overrides Sub mPrint()
            GridPrint.Print(ScreenTitle, Patient.Title & "   비고: " & txtBigo.Text, Sheet)
        End Sub
    End Class
End Namespace
