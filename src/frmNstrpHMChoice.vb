' Lets the user pick which items a checked list shows, their order and their check marks, and
' keeps that choice as one space-separated string in the kardex_nstprNum application setting. On
' load, HMListSet either builds the thirteen default items, with the first one checked, or
' rebuilds the list from saved "seq:text:state" tokens. Up and Down swap the selected item with
' its neighbour by clearing and refilling the whole list. Save writes the list back in the same
' token format that HMListSet parses. Reset clears the setting and rebuilds the defaults.
Imports DevExpress.XtraEditors.Controls
Imports cspModCommon

Public Class frmNstrpHMChoice
    Private Sub frmNstrpHMChoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        HMListSet()
    End Sub

    Private Sub HMListSet()
        Call ChkListBox.Items.Clear()
        Dim mySet As New My.MySettings

        ' A setting that is Nothing or empty means no layout has been saved, so the defaults are
        ' used.
        If String.IsNullOrEmpty(mySet.kardex_nstprNum) = True Then
            ChkListBox.Items.Add("식사")
            ChkListBox.Items.Add("Glucose(BST)")
            ChkListBox.Items.Add("Insulin(인슐린)")
            ChkListBox.Items.Add("섭취/배설")
            ChkListBox.Items.Add("Fluid")
            ChkListBox.Items.Add("(Side,Mixed)")
            ChkListBox.Items.Add("호흡")
            ChkListBox.Items.Add("EKG_Monitoring")
            ChkListBox.Items.Add("T-intubation")
            ChkListBox.Items.Add("L-intubation")
            ChkListBox.Items.Add("C-intubation")
            ChkListBox.Items.Add("Foley")
            ChkListBox.Items.Add("Emergency_Order")
            ChkListBox.Items(0).CheckState = CheckState.Checked
        Else
            Dim intSeq = 1
            Dim strList() As String

            ' btnSave ends every token with a space, so the split also yields an empty last
            ' element. The loop reads only the first thirteen tokens.
            strList = Split(mySet.kardex_nstprNum, " ")

            For i = 0 To 12
                '추가된 컬럼용
                Dim newSource() As String
                ' A token such as "1:식사:Checked" gives "1" for the sequence, "식사" for the text and
                ' "Checked" for the state.
                newSource = Split(strList(i), ":")
                ' Newsource= 1:식사:Checked
                If intSeq = newSource(0) Then
                    ChkListBox.Items.Add(newSource(1))
                    ' "Checked" is the enum name that String.Format writes for CheckState.Checked
                    ' in btnSave.
                    If newSource(2) = "Checked" Then
                        ChkListBox.Items(i).CheckState = CheckState.Checked
                    Else
                        ChkListBox.Items(i).CheckState = CheckState.Unchecked
                    End If

                    intSeq += 1
                End If
            Next i
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnUp_Click(sender As Object, e As EventArgs) Handles btnUp.Click
        Call BtnUpDown(True)
    End Sub

    Private Sub btnDown_Click(sender As Object, e As EventArgs) Handles btnDown.Click
        Call BtnUpDown(False)
    End Sub

    Private Sub BtnUpDown(Up As Boolean)
        Dim item As New List(Of String)
        Dim output As New List(Of String)
        Dim Coment1 As String
        Dim Coment2 As String
        Dim ChkOutput As New List(Of String)

        ' Takes a snapshot before the list is cleared. ChkOutput holds the text of each checked
        ' item, or "" for an unchecked one, at the same index as item.
        With ChkListBox
            'Up/Down 전 값 리스트에 
            For i As Integer = 0 To .ItemCount - 1
                item.Add(ChkListBox.Items(i).Value) 'text값

                '체크 값
                If (.Items(i).CheckState = Windows.Forms.CheckState.Checked) Then
                    ChkOutput.Add(ChkListBox.Items(i).Value)
                Else
                    ChkOutput.Add("")
                End If
            Next

            '위로 이동
            If Up = True Then
                ' A selection of -1 (nothing selected) or 0 (the top item) leaves the list
                ' unchanged.
                If .SelectedIndex > 0 Then
                    '선택된 놈과 위에놈 교환(리스트 순서만)
                    Coment1 = item(.SelectedIndex - 1)
                    Coment2 = item(.SelectedIndex)

                    ' With A, B, C and B selected (index 1), Coment1 is A and Coment2 is B, so
                    ' output becomes B, A, C.
                    For i As Integer = 0 To .ItemCount - 1
                        If i = .SelectedIndex Then
                            output.Add(Coment1)
                        ElseIf i = .SelectedIndex - 1 Then
                            output.Add(Coment2)
                        Else
                            output.Add(item(i))
                        End If
                    Next

                    '리스트순서로 다시 체크리스트 재생성
                    .Items.Clear()

                    ' Check marks come back by matching text against the snapshot, so items with
                    ' duplicate texts share a check state. The moved item is reselected by its
                    ' text, so pressing the button again keeps moving it.
                    For k As Integer = 0 To output.Count - 1
                        ChkListBox.Items.Add(output(k))

                        For s As Integer = 0 To output.Count - 1
                            If ChkOutput(s) = output(k) Then
                                .Items(k).CheckState = Windows.Forms.CheckState.Checked
                            End If
                        Next

                        'text로 찾아서 포커스 이동
                        If Coment2 = output(k) Then
                            .SelectedItem = .Items(k)
                        End If
                    Next
                End If
                '아래로 이동
            Else
                ' Does nothing when no item is selected or when the last item is selected.
                If .SelectedIndex >= 0 AndAlso .SelectedIndex < .ItemCount - 1 Then
                    '선택된 놈과 아래놈 교환(리스트 순서만)
                    Coment1 = item(.SelectedIndex + 1)
                    Coment2 = item(.SelectedIndex)

                    ' With A, B, C and B selected, Coment1 is C and Coment2 is B, so output
                    ' becomes A, C, B.
                    For i As Integer = 0 To .ItemCount - 1
                        If i = .SelectedIndex Then
                            output.Add(Coment1)
                        ElseIf i = .SelectedIndex + 1 Then
                            output.Add(Coment2)
                        Else
                            output.Add(item(i))
                        End If
                    Next

                    '리스트순서로 다시 체크리스트 재생성
                    .Items.Clear()

                    For k As Integer = 0 To output.Count - 1
                        .Items.Add(output(k))

                        For s As Integer = 0 To output.Count - 1
                            If ChkOutput(s) = output(k) Then
                                .Items(k).CheckState = Windows.Forms.CheckState.Checked
                            End If
                        Next

                        'text로 찾아서 포커스 이동
                        If Coment2 = output(k) Then
                            .SelectedItem = .Items(k)
                        End If
                    Next
                End If
            End If
        End With
    End Sub

    Private Sub chkAllUse_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllUse.CheckedChanged
        With ChkListBox
            If chkAllUse.Checked = True Then
                ' This only turns marks on. Clearing chkAllUse leaves the items as they are.
                For i As Integer = 0 To ChkListBox.ItemCount - 1
                    If CheckState.Unchecked = .Items(i).CheckState Then
                        .Items(i).CheckState = CheckState.Checked
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub ChkListBox_ItemCheck(sender As Object, e As ItemCheckEventArgs) Handles ChkListBox.ItemCheck
        With ChkListBox
            '전체선택체크 박스가 체크된 상태에서 단일선택에 클릭되는 경우 발생.
            '전체선택체크 박스가 체크된 상태에서 단일선택 체크를 해제하면 전체선택 체크 박스를 해제해준다.
            If chkAllUse.Checked = True Then
                ' Unchecking any single item while chkAllUse is set clears chkAllUse. The
                ' CheckedChanged handler then does nothing, because Checked is False.
                If CheckState.Unchecked = .Items(e.Index).CheckState Then
                    chkAllUse.Checked = False
                End If
            End If
        End With
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        ' If the answer is No, the saved setting stays untouched.
        If Msg("저장한 항목 및 순서가 초기화 됩니다. 계속하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = vbNo Then Exit Sub

        Dim mySet As New My.MySettings
        ' An empty setting makes HMListSet take the default branch.
        mySet.kardex_nstprNum = ""
        mySet.Save()

        Call HMListSet()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim mySet As New My.MySettings
        Dim strList As String = ""

        With ChkListBox
            For i As Integer = 0 To .Items.Count - 1
                '순번:항목text:체크상태 ex)1:식사:Checked
                strList += CStr(i + 1) + String.Format(":{0}:{1} ",
                          (.Items(i).Value), (.Items(i).CheckState))
            Next

            mySet.kardex_nstprNum = strList
            mySet.Save()

            Call Msg("사용항목 및 순서가 저장되었습니다.", MessageBoxButtons.OK, 1, "")
            Me.Close()
        End With
    End Sub


End Class
