' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the nursing phrase picker (table cc, gubun 07, grouped by cc_bunryu). Double-clicking a
' phrase hands it to the host's IPublicMainBy.Read_Nurse ("1" problem/treatment, "2" activity).
Namespace ComPublic
    Public Class frmNurseCode
        Inherits Form

        Public Property Public_Main As IPublicMainBy
        Private ReadOnly tree As New TreeView With {.Dock = DockStyle.Fill}
        Private ReadOnly txtFind As New TextBox With {.Dock = DockStyle.Fill}
        Private ReadOnly rb1 As New RadioButton With {.Text = "문제/처치", .Checked = True, .AutoSize = True, .Dock = DockStyle.Right}
        Private ReadOnly rb2 As New RadioButton With {.Text = "활동", .AutoSize = True, .Dock = DockStyle.Right}

        Public Sub New(gubun As Integer, batch As Boolean)
            Text = "간호 상용구"
            Dim top As New Panel With {.Dock = DockStyle.Top, .Height = 26}
            top.Controls.Add(txtFind)
            If gubun <> 1 Then top.Controls.Add(rb1) : top.Controls.Add(rb2)
            Controls.Add(tree)
            Controls.Add(top)
            AddHandler txtFind.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Enter Then nurseSoLoad(False, "", txtFind.Text)
                                        End Sub
            AddHandler tree.NodeMouseDoubleClick, AddressOf PhrasePicked
        End Sub

        ' Fills the tree; bunryu limits it to one group and find to phrases containing the text.
        Public Sub nurseSoLoad(expandAll As Boolean, bunryu As String, find As String)
            Dim sql = "SELECT cc_bunryu, cc_code, cc_myung, cc_etc1 FROM cc WHERE cc_gubun = '07'"
            If bunryu <> "" Then sql &= " AND cc_bunryu = @bunryu"
            If find <> "" Then sql &= " AND (cc_myung LIKE CONCAT('%', @find, '%') OR cc_code = @find)"
            Dim dt = Sel(sql & " ORDER BY cc_bunryu, cc_code", param:=New With {bunryu, find})
            tree.BeginUpdate()
            tree.Nodes.Clear()
            For Each r As DataRow In dt.Rows
                Dim group = If(Trim(r("cc_bunryu") & "") = "", "미등록", Trim(r("cc_bunryu") & ""))
                Dim g = If(tree.Nodes.ContainsKey(group), tree.Nodes(group), tree.Nodes.Add(group, group))
                g.Nodes.Add(New TreeNode(Trim(r("cc_myung") & "")) With {.Tag = Trim(r("cc_etc1") & "")})
            Next
            If expandAll OrElse find <> "" Then tree.ExpandAll()
            tree.EndUpdate()
        End Sub

        Private Sub PhrasePicked(sender As Object, e As TreeNodeMouseClickEventArgs)
            If e.Node.Tag Is Nothing OrElse Public_Main Is Nothing Then Return
            Dim chk = If(rb2.Checked, "2", "1")
            Public_Main.Read_Nurse(chk, e.Node.Text)
        End Sub
    End Class
End Namespace
