Public Class BactScratch
    <Fact>
    Public Sub Probe()
        Dim f = Open(Of lannoLia.frmBatchActing)("BatchActing", "90000015")
        Dim s = Ui(Function()
                       Dim sv = f.spr_ActingList.Sheets("조회")
                       Return String.Join(";", Enumerable.Range(0, 8).Select(Function(c) $"{c}:{sv.Columns(c).Visible}/{sv.Columns(c).Width}/{sv.Columns(c).Tag}")) & " left=" & f.spr_ActingList.GetViewportLeftColumn(0) & " frozen=" & sv.FrozenColumnCount & " hang=" & sv.Columns("항").Index & " oy=" & sv.Columns("oYongbup").Index
                   End Function)
        Assert.Equal("", s)
    End Sub
End Class
