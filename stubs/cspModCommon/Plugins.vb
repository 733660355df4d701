' Replacement for the maker's late-bound DLLs pelnodexSeek (clsSeek) and cspCalculate (clsCalculate), written from their callers in lannoLia;
' modCommon.DllReflection finds these classes by name among the loaded assemblies.
Imports cspCalculateStructure.clsCalculateStructure

Namespace cspSeek
    Public Class clsSeek
        ' Patient search (wj + latest it). value comes back as chart padded to 10 + name; a text box gets "chart (name)".
        Public Sub InjukSearch(ws As Object, con As Object, kind As String, ByRef value As Object, Optional x As String = "")
            Dim start = If(TypeOf value Is Control, DirectCast(value, Control).Text, CStr(If(value, ""))).Split("("c)(0).Trim()
            Using f As New Form With {.Text = "환자검색 (" & kind & ")", .Size = New Size(520, 420), .StartPosition = FormStartPosition.CenterScreen, .MinimizeBox = False, .MaximizeBox = False}
                Dim box As New TextBox With {.Dock = DockStyle.Top, .Text = start}
                Dim grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
                f.Controls.Add(grid) : f.Controls.Add(box)
                Dim load = Sub()
                               Dim k = box.Text.Trim()
                               grid.DataSource = cspModCommon.My_SELECT(cspModCommon.myCon,
                                   "SELECT wj_chart AS 차트번호, wj_suname AS 성명, wj_birthday AS 생년월일, wj_sex AS 성별,
                                     (SELECT MAX(it_ibymd) FROM it WHERE it_chart = wj_chart) AS 입원일
                                     FROM wj WHERE wj_chart LIKE @chart OR wj_suname LIKE @name ORDER BY wj_chart LIMIT 200", cspModCommon.WSREC.DBDir,
                                   New With {.chart = k & "%", .name = "%" & k & "%"})
                           End Sub
                Dim picked As DataGridViewRow = Nothing
                AddHandler box.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Enter Then load()
                                        End Sub
                AddHandler grid.CellDoubleClick, Sub(s, e)
                                                     If e.RowIndex >= 0 Then picked = grid.Rows(e.RowIndex) : f.Close()
                                                 End Sub
                AddHandler f.Shown, Sub() load()
                f.ShowDialog()
                If picked Is Nothing Then Return
                Dim chart = picked.Cells(0).Value.ToString(), name = picked.Cells(1).Value.ToString()
                If TypeOf value Is Control Then
                    DirectCast(value, Control).Text = $"{chart} ({name})"
                Else
                    value = chart.PadRight(10) & name
                End If
            End Using
        End Sub
    End Class
End Namespace

Namespace cspCalculate
    Public Class clsCalculate
        ' The drug master row (ys) of a code; ReadResult is "" when the code is unknown.
        Public Function ysReadFromCode(ysCode As String, ymd As String, yuhyung As String) As wysRecord
            Dim r As New wysRecord With {.ReadResult = ""}
            Dim dt = cspModCommon.My_SELECT(cspModCommon.myCon, "SELECT * FROM ys WHERE ys_code = @ysCode LIMIT 1", cspModCommon.WSREC.DBDir, New With {.ysCode = ysCode & ""})
            If dt.Rows.Count = 0 Then Return r
            Dim row = dt.Rows(0)
            Dim c = Function(n As String) If(dt.Columns.Contains(n), row(n).ToString().Trim(), "")
            r.ReadResult = "1"
            r.Code = c("ys_code") : r.korMyung = c("ys_myung") : r.hCode = c("ys_hcode") : r.mCode = c("ys_mcode")
            r.Yakgu = c("ys_yakgu") : r.Yongbup = c("ys_yongbup") : r.Gu = c("ys_gu") : r.Danga = Val(c("ys_danga"))
            Return r
        End Function
    End Class
End Namespace
