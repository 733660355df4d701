' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the grid the hosted record screens share. It lists one table's rows for a patient and
' date range, saves new and edited rows, soft-deletes selected ones and prints the list.
Imports System.Drawing.Printing
Imports cspModCommon.modCommon

Namespace ComPublic
    Public Class RecordGrid
        Inherits UserControl

        Public ReadOnly Grid As New DataGridView
        Public Table As String = "", Prefix As String = ""
        Public Db As String = Nothing
        ' {column without prefix, header}; the header "" hides the column.
        Public Fields As New List(Of String())
        Public ReadOnlyFields As New List(Of String)
        Public ExtraWhere As String = ""
        ' Fixed values for new rows, e.g. {"etc1", "3"}.
        Public ExtraInsert As New Dictionary(Of String, String)
        Public Dirty As Boolean
        ' False for tables without upuser/update/dcuser/dcdate columns (md, hmd).
        Public Audit As Boolean = True
        Public Patient As New PatientCtx
        Private loading As Boolean

        Public Sub New()
            Grid.Dock = DockStyle.Fill
            Grid.AllowUserToAddRows = True
            Grid.RowHeadersWidth = 24
            Grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            Grid.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Grid.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Controls.Add(Grid)
            AddHandler Grid.CellValueChanged, Sub() If Not loading Then Dirty = True
        End Sub

        Public Sub SetFields(ParamArray f As String())
            Fields.Clear()
            Grid.Columns.Clear()
            For i = 0 To f.Length - 2 Step 2
                Fields.Add({f(i), f(i + 1)})
                Dim c = Grid.Columns(Grid.Columns.Add(f(i), f(i + 1)))
                c.Visible = f(i + 1) <> ""
                c.SortMode = DataGridViewColumnSortMode.NotSortable
                If f(i).StartsWith("neyong") Then c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Next
        End Sub

        Public Sub SetReadOnly(ParamArray cols As String())
            For Each c In cols
                ReadOnlyFields.Add(c)
                Grid.Columns(c).ReadOnly = True
                Grid.Columns(c).DefaultCellStyle.BackColor = Color.WhiteSmoke
            Next
        End Sub

        Private Function Col(c As String) As String
            Return Prefix & "_" & c
        End Function

        Public Sub Clear()
            loading = True
            Grid.Rows.Clear()
            loading = False
            Dirty = False
        End Sub

        ' Lists the patient's rows from fromYmd to toYmd (both yyyyMMdd).
        Public Sub LoadRows(p As PatientCtx, fromYmd As String, toYmd As String)
            Patient = p
            Clear()
            If p Is Nothing OrElse p.Chart = "" Then Return
            Dim cols = String.Join(", ", Fields.Select(Function(f) Col(f(0))))
            Dim sql = $"SELECT {Col("auto")}, {cols} FROM {Table} WHERE {Col("chart")} = @chart " &
                      $"AND {Col("ymd")} BETWEEN @fromYmd AND @toYmd AND {Col("dc")} <> '1' {ExtraWhere} " &
                      $"ORDER BY {Col("ymd")}" & If(Fields.Any(Function(f) f(0) = "time"), $", {Col("time")}", "") & $", {Col("auto")}"
            Dim dt = Sel(sql, Db, New With {.chart = p.Chart, .fromYmd = fromYmd & "", .toYmd = toYmd & ""})
            loading = True
            For Each r As DataRow In dt.Rows
                Dim vals = Fields.Select(Function(f) CObj(r(Col(f(0))) & "")).ToArray()
                Dim i = Grid.Rows.Add(vals)
                Grid.Rows(i).Tag = New Object() {CLng(r(Col("auto"))), vals}
            Next
            loading = False
            Dirty = False
        End Sub

        Private Function RowValues(row As DataGridViewRow) As String()
            Return Fields.Select(Function(f) Trim(row.Cells(f(0)).Value & "")).ToArray()
        End Function

        ' Inserts new rows and updates changed ones; returns how many rows were written.
        Public Function SaveRows() As Integer
            Dim p = Patient, n = 0
            If p Is Nothing OrElse p.Chart = "" Then Return 0
            Grid.EndEdit()
            For Each row As DataGridViewRow In Grid.Rows
                If row.IsNewRow Then Continue For
                Dim vals = RowValues(row)
                Dim tg = TryCast(row.Tag, Object())
                If tg Is Nothing Then
                    If vals.All(Function(v) v = "") Then Continue For
                    Dim names As New List(Of String), values As New List(Of String), prm As New Dictionary(Of String, Object)
                    Dim add = Sub(c As String, v As String)
                                  If names.Contains(Col(c)) Then Return
                                  names.Add(Col(c)) : values.Add("@" & c) : prm(c) = v & ""
                              End Sub
                    For i = 0 To Fields.Count - 1
                        If Not ReadOnlyFields.Contains(Fields(i)(0)) Then add(Fields(i)(0), vals(i))
                    Next
                    For Each kv In ExtraInsert : add(kv.Key, kv.Value) : Next
                    add("saup", p.Saup) : add("chart", p.Chart) : add("ibymd", p.Ibymd) : add("ymd", p.Ymd)
                    add("suname", p.Suname) : add("yuhyung", p.Yuhyung) : add("jinchal", p.Jinchal)
                    add("bscode", p.bsCode) : add("username", p.UserID) : add("dc", "0")
                    names.Add(Col("indate")) : values.Add(NowSql)
                    Dim id = DpQueryFirst(Of Long)(myCon, $"INSERT INTO {Table} ({String.Join(", ", names)}) VALUES ({String.Join(", ", values)}); SELECT LAST_INSERT_ID()", prm, Db)
                    row.Tag = New Object() {id, vals}
                    n += 1
                Else
                    Dim old = CType(tg(1), Object())
                    Dim sets As New List(Of String), prm As New Dictionary(Of String, Object)
                    For i = 0 To Fields.Count - 1
                        If Not ReadOnlyFields.Contains(Fields(i)(0)) AndAlso vals(i) <> Trim(old(i) & "") Then
                            sets.Add($"{Col(Fields(i)(0))} = @{Fields(i)(0)}") : prm(Fields(i)(0)) = vals(i)
                        End If
                    Next
                    If sets.Count = 0 Then Continue For
                    If Audit Then sets.Add($"{Col("upuser")} = @upuser") : prm("upuser") = p.UserID
                    If Audit Then sets.Add($"{Col("update")} = {NowSql}")
                    prm("rowAuto") = CLng(tg(0))
                    DpExecute(myCon, $"UPDATE {Table} SET {String.Join(", ", sets)} WHERE {Col("auto")} = @rowAuto", prm, Db)
                    row.Tag = New Object() {tg(0), vals}
                    n += 1
                End If
            Next
            Dirty = False
            Return n
        End Function

        ' Marks the selected stored rows deleted (dc = '1'); returns how many.
        Public Function DeleteSelected() As Integer
            Dim ids As New List(Of Long)
            For Each row As DataGridViewRow In Grid.SelectedRows
                Dim tg = TryCast(row.Tag, Object())
                If tg IsNot Nothing Then ids.Add(CLng(tg(0)))
            Next
            If ids.Count = 0 AndAlso Grid.CurrentRow IsNot Nothing AndAlso TypeOf Grid.CurrentRow.Tag Is Object() Then
                ids.Add(CLng(CType(Grid.CurrentRow.Tag, Object())(0)))
            End If
            If ids.Count = 0 Then Return 0
            ' Dapper gives each id of the list its own parameter (IN @ids).
            DpExecute(myCon, $"UPDATE {Table} SET {Col("dc")} = '1'" & If(Audit, $", {Col("dcuser")} = @dcuser, {Col("dcdate")} = {NowSql}", "") &
                 $" WHERE {Col("auto")} IN @ids", New With {.dcuser = Patient.UserID, ids}, Db)
            Return ids.Count
        End Function

        Public Sub PrintRows(title As String)
            GridPrint.Print(title, Patient.Title, Grid)
        End Sub
    End Class

    ' Prints the visible columns of a DataGridView as a plain table on the default printer.
    Friend Class GridPrint
        Private ReadOnly title As String, subTitle As String
        Private ReadOnly cols As List(Of DataGridViewColumn), rows As List(Of DataGridViewRow)
        Private nextRow As Integer
        Private ReadOnly f As New Font("NanumGothic", 9), fb As New Font("NanumGothic", 13, FontStyle.Bold)

        Private Sub New(title As String, subTitle As String, grid As DataGridView)
            Me.title = title : Me.subTitle = subTitle
            cols = grid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).ToList()
            rows = grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).ToList()
        End Sub

        Friend Shared Sub Print(title As String, subTitle As String, grid As DataGridView)
            Dim p As New GridPrint(title, subTitle, grid)
            Using doc As New PrintDocument
                doc.DocumentName = title
                AddHandler doc.PrintPage, AddressOf p.PrintPage
                doc.Print()
            End Using
        End Sub

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            ' Work in points: Mono places printed text in points whatever the page unit.
            Dim g = e.Graphics, b = e.MarginBounds
            g.PageUnit = GraphicsUnit.Point
            Dim m As New Rectangle(CInt(b.Left * 0.72), CInt(b.Top * 0.72), CInt(b.Width * 0.72), CInt(b.Height * 0.72))
            Dim y As Single = m.Top
            g.DrawString(title, fb, Brushes.Black, m.Left, y) : y += 26
            g.DrawString(subTitle, f, Brushes.Black, m.Left, y) : y += 20
            Dim total = Math.Max(1, cols.Sum(Function(c) c.Width))
            Dim w(cols.Count - 1) As Single
            For i = 0 To cols.Count - 1 : w(i) = CSng(cols(i).Width * m.Width / total) : Next
            y = Line(g, m.Left, y, w, cols.Select(Function(c) c.HeaderText).ToArray())
            While nextRow < rows.Count AndAlso y < m.Bottom - 20
                Dim r = rows(nextRow)
                y = Line(g, m.Left, y, w, cols.Select(Function(c) CStr(r.Cells(c.Index).Value & "")).ToArray())
                nextRow += 1
            End While
            e.HasMorePages = nextRow < rows.Count
        End Sub

        Private Function Line(g As Graphics, x As Single, y As Single, w As Single(), texts As String()) As Single
            Dim h As Single = 18
            For i = 0 To texts.Length - 1
                h = Math.Max(h, g.MeasureString(texts(i), f, CInt(w(i))).Height + 4)
            Next
            For i = 0 To texts.Length - 1
                g.DrawRectangle(Pens.Gray, x, y, w(i), h)
                g.DrawString(texts(i), f, Brushes.Black, New RectangleF(x + 2, y + 2, w(i) - 4, h - 4))
                x += w(i)
            Next
            Return y + h
        End Function
    End Class
End Namespace
