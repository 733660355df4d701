' Builds the text of two nursing-record fields (handling and activity) from coded phrases, then
' hands the result back to whoever opened the form. On load, one query fills a tree with distinct
' categories of the code group '07'. Expanding a category lazily queries that category's entries.
' Double-clicking an entry, or typing its code and pressing Enter, appends the entry's text to
' whichever field the radio button selects. Saving copies both fields into public variables and
' sets a flag before closing, so the caller reads them after the form closes.
Imports cspModCommon.modCommon
Imports DevComponents.AdvTree
Public Class frmBatchNursingAdd
    Public Call_Form As Object
    ''' <summary>
    ''' Output values, set only on save; each is the field text with trailing spaces removed.
    ''' </summary>
    Public nsRecord1 As String
    Public nsRecord2 As String

    ''' <summary>
    ''' Stays False when the form is closed by Exit, so the caller can tell a save from an abandon.
    ''' </summary>
    Public AddClicked As Boolean

    Private Sub frmBatchNursingAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call NurseCode()
    End Sub
    ''' <summary>
    ''' Lets the caller preload existing text so new phrases are appended to it rather than
    ''' replacing it.
    ''' </summary>
    Public Sub NursingRecordInput(Record1 As String, Record2 As String)
        txt_Handle.Text = Record1
        txt_Activity.Text = Record2
    End Sub
    Friend Sub FirstSetting(Chart As String, Suname As String, Sex As String, Nai As String, BsCode As String)

        lblInfo.Text = "수진자명: " + Suname + "(" + Chart + ")" + "   " + "성: " + Sex + "   " + "나이: " + Nai + "   " + "병실: " + BsCodeConv(BsCode, True)

    End Sub
    Private Sub NurseCode()

        Dim rs As DataTable, sSql As String = ""


        sSql = ""
        ' Blank categories are grouped under a placeholder label so they still get a node; the
        ' expand handler maps that label back to the empty string.
        sSql = sSql & ControlChars.Lf & "SELECT  DISTINCT (case when cc_bunryu = '' then '미등록' else cc_bunryu end) as cc_bunryu "
        sSql = sSql & ControlChars.Lf & "FROM cc"
        sSql = sSql & ControlChars.Lf & "WHERE cc_gubun = '07'"
        sSql = sSql & ControlChars.Lf & "ORDER BY cc_bunryu ASC "
        rs = My_SELECT(myCon, sSql, WSREC.DBDir)

        Dim Node As Node
        Adt_NurseCode.BeginUpdate()
        If rs.Rows.Count > 0 Then
            For i As Integer = 0 To rs.Rows.Count - 1
                Node = New Node()
                Node.Text = rs.Rows(i).Item("cc_bunryu")
                Node.Cells.Add(New Cell(rs.Rows(i).Item("cc_bunryu")))
                Adt_NurseCode.Nodes.Add(Node)
                ' The expand arrow is forced visible because categories start with no children,
                ' which are loaded on expand.
                Node.ExpandVisibility = eNodeExpandVisibility.Visible
            Next
        End If
        Adt_NurseCode.EndUpdate()

        ' Expanding the first node raises BeforeExpand, which fills its entries at load time.
        If Adt_NurseCode.Nodes.Count > 0 Then
            Adt_NurseCode.Nodes.Item(0).Expand()
        End If


        rs = Nothing
    End Sub

    Private Sub Adt_NurseCode_BeforeExpand(ByVal sender As System.Object, ByVal e As DevComponents.AdvTree.AdvTreeNodeCancelEventArgs) Handles Adt_NurseCode.BeforeExpand
        Dim Node As Node, rs As DataTable, sSql As String = ""
        Node = e.Node

        ' Children are queried only on the first expansion; later expansions reuse the loaded
        ' nodes.
        If Node.Nodes.Count <= 0 Then
            sSql = sSql & ControlChars.Lf & "SELECT  cc_code, cc_etc1, cc_myung"
            sSql = sSql & ControlChars.Lf & "FROM cc"

            sSql = sSql & ControlChars.Lf & "WHERE cc_gubun = '07'"

            If Node.Text = "미등록" Then
                sSql = sSql & ControlChars.Lf & " and cc_bunryu = ''"
            Else
                ' Backslashes are doubled and quotes doubled so the category text stays inside the
                ' SQL string literal.
                sSql = sSql & ControlChars.Lf & " and cc_bunryu = '" & Replace(Replace(Node.Text, "\", "\\"), "'", "''") & "'"
            End If

            rs = My_SELECT(myCon, sSql, WSREC.DBDir)
            If rs.Rows.Count > 0 Then
                Adt_NurseCode.BeginUpdate()
                For i As Integer = 0 To rs.Rows.Count - 1
                    Dim NodeNo As New Node()
                    NodeNo.Cells.Add(New Cell(rs.Rows(i).Item("cc_code")))
                    NodeNo.Cells.Add(New Cell(rs.Rows(i).Item("cc_etc1")))
                    NodeNo.Cells.Add(New Cell(rs.Rows(i).Item("cc_myung")))
                    ' Auto hides the arrow again if a category ends up with no entries.
                    Node.ExpandVisibility = eNodeExpandVisibility.Auto
                    Node.Nodes.Add(NodeNo)
                Next
            End If
            Adt_NurseCode.EndUpdate()

            rs = Nothing
        End If
    End Sub

    Private Sub Adt_NurseCode_NodeDoubleClick(ByVal sender As Object, ByVal e As DevComponents.AdvTree.TreeNodeMouseEventArgs) Handles Adt_NurseCode.NodeDoubleClick
        Dim Node As Node
        Node = e.Node
        ' Category nodes get only one added cell, so only entry rows pass this check; index 3
        ' reads the last added cell, the entry text.
        If Node.Cells.Count >= 3 Then
            Dim soMyung As String
            soMyung = Node.Cells.Item(3).Text
            nurseSoAdd(soMyung)
        End If
        Node = Nothing

    End Sub
    ''' <summary>
    ''' Appends on a new line only when the field already has non-blank text, so a field holding
    ''' only spaces is replaced.
    ''' </summary>
    Private Sub nurseSoAdd(soMyung As String)
        If rb_Handle.Checked Then
            If Trim(txt_Handle.Text) = "" Then
                txt_Handle.Text = soMyung
            Else
                txt_Handle.Text = txt_Handle.Text & vbCrLf & soMyung
            End If
        Else
            If Trim(txt_Activity.Text) = "" Then
                txt_Activity.Text = soMyung
            Else
                txt_Activity.Text = txt_Activity.Text & vbCrLf & soMyung
            End If
        End If

    End Sub
    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        nsRecord1 = RTrim(txt_Handle.Text)
        nsRecord2 = RTrim(txt_Activity.Text)
        AddClicked = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears both fields but keeps the form open; nothing is returned until save.
    ''' </summary>
    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        txt_Handle.Text = ""
        txt_Activity.Text = ""
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the entry text for an exact code in group '07', or an empty string when no row
    ''' matches.
    ''' </summary>
    Private Function nurseSoSeek(soCode As String) As String
        Dim sSql As String, rs As DataTable

        sSql = " SELECT cc_myung FROM cc "
        sSql = sSql & " WHERE cc_gubun = '07' "
        sSql = sSql & " AND cc_code = '" & Replace(Replace(soCode, "\", "\\"), "'", "''") & "' "
        rs = My_SELECT(myCon, sSql, WSREC.DBDir)
        If rs.Rows.Count = 0 Then
            nurseSoSeek = ""
        Else
            nurseSoSeek = RTrim(rs.Rows(0).Item("cc_myung") & "")
        End If
        rs = Nothing
    End Function

    Private Sub txt_Code_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_Code.KeyDown
        Dim keyCode As Keys, soCode As String = "", soMyung As String = ""
        keyCode = e.KeyCode
        Select Case keyCode
            Case Keys.Enter
                ' The typed code is normalised by NumFormat before lookup; the box is cleared only
                ' on a match, so a wrong code stays visible for correction.
                soCode = NumFormat(txt_Code.Text)
                soMyung = nurseSoSeek(soCode)
                If Trim(soMyung) <> "" Then
                    nurseSoAdd(soMyung)
                    txt_Code.Text = ""
                End If
        End Select

    End Sub
End Class
