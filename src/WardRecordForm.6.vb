' Deletes a ward record, binds the form's lookup combo boxes, and loads an admission picked from
' the spr_IbwonList grid. Double-clicking a grid row calls mNew, copies the row's cells into the
' text boxes and tags, then calls nnhLoad. The row's key is kept in txt_chart.Tag, and mDelete
' later uses it to choose which nsnh row to remove. Each button handler passes straight to mSave,
' mDelete, mNew, mPrint or Close. Environment_Setting binds the combo data sources, so it must run
' before those combos are read or set.
Imports cspModCommon

Partial Public Class WardRecordForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Asks for confirmation, deletes the nsnh row whose nnh_auto equals txt_chart.Tag, and then
    ''' refreshes the list through IbwonList. The messages slice the trimmed date text by position:
    ''' characters 1–4, then 5–6, then 7–8, so an eight-digit YYYYMMDD value reads as year, month
    ''' and day.
    ''' </summary>
    Public Sub mDelete()
        Dim SQL As String

        Dim sYmd As String
        sYmd = Mtrim(RecordDateInput.Text)

        ' Val gives 0 for an empty, non-numeric or "0" tag, which means no record is loaded, so
        ' the user is told and nothing is deleted.
        If Val(txt_chart.Tag) = 0 Then
            MsgBox(Mid(sYmd, 1, 4) & " 년 " & Mid(sYmd, 5, 2) & " 월 " & Mid(sYmd, 7, 2) & " 일 " & txt_suName.Text & " 님의 내역이 없습니다.!! ",
                             MsgBoxStyle.Information, "가 온 정 보 (주)")
            Exit Sub
        End If

        ' A No answer falls into the empty Then branch and does nothing; only a Yes reaches the
        ' Else branch that deletes.
        If MsgBox(Mid(sYmd, 1, 4) & " 년 " & Mid(sYmd, 5, 2) & " 월 " & Mid(sYmd, 7, 2) & " 일 " & txt_suName.Text & " 님의 자료를 삭제하시겠습니까? ", MsgBoxStyle.YesNo, "가 온 정 보 (주)") = MsgBoxResult.No Then
        Else
            ' A tag whose Val is negative passes the check above but skips the DELETE here, yet
            ' the message and list reload below still run.
            If Val(txt_chart.Tag) > 0 Then
                ' The key is trimmed, and each backslash and each single quote is doubled before
                ' the key is quoted into the SQL text. For example, a tag of A'1 becomes 'A''1'.
                SQL = " DELETE FROM nsnh WHERE nnh_auto = '" & Replace(Replace(Trim(txt_chart.Tag), "\", "\\"), "'", "''") & "'"
                Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If

            MsgBox("삭제 되었습니다.!! ", MsgBoxStyle.Information, "가 온 정 보 (주)")
            ' The message box is modal, so the list reloads only after the user dismisses it.
            IbwonList()
        End If

    End Sub

    Public Sub mPrint()

    End Sub
    ''' <summary>
    ''' Sets the record date, fills the com_jinchal, com_bydong and com_saup combos through shared
    ''' helpers, and binds fixed code lists to the remaining combos.
    ''' </summary>
    Public Sub Environment_Setting()

        ' CalendarDate is expected as eight digits. Val turns it into a number, and the
        ' "0000-00-00" format puts dashes at 4-2-2, so YYYYMMDD becomes YYYY-MM-DD. An empty value
        ' falls back to today.
        If CalendarDate <> "" Then
            RecordDateInput.Value = Format(Val(CalendarDate), "0000-00-00")
        Else
            RecordDateInput.Value = Date.Now
        End If

        ' The doctor list depends on the record date, so this call must follow the date lines
        ' above; the date is passed as yyyyMMdd.
        Call MCombox_Doctor(com_jinchal, Format(RecordDateInput.Value, "yyyyMMdd"), False, False, True)

        Call MCombox_Bsbase(com_bydong)
        Call MCombox_Saup(com_saup, lab_saup, False)

        ' Each list maps a one-digit key to a label that starts with the same digit. Because
        ' DisplayMember is "Value" and ValueMember is "Key", the user sees the label while
        ' SelectedValue reads and writes the key string. For example, choosing "2 ER" gives "2".
        Dim StrGyungro = New Dictionary(Of String, String)()
        StrGyungro.Add("1", "1 OPD(Ambulatory)")
        StrGyungro.Add("2", "2 ER")
        StrGyungro.Add("3", "3 Wheel Chair")
        StrGyungro.Add("4", "4 Pick up")
        com_Gyungro.DataSource = New BindingSource(StrGyungro, Nothing)
        com_Gyungro.DisplayMember = "Value"
        com_Gyungro.ValueMember = "Key"

        Dim StrBohoja = New Dictionary(Of String, String)()
        StrBohoja.Add("1", "1 가 족")
        StrBohoja.Add("2", "2 친 족")
        StrBohoja.Add("3", "3 친 구")
        StrBohoja.Add("4", "4 기 타")
        com_Bohoja.DataSource = New BindingSource(StrBohoja, Nothing)
        com_Bohoja.DisplayMember = "Value"
        com_Bohoja.ValueMember = "Key"

        Dim StrFamilyHis = New Dictionary(Of String, String)()
        StrFamilyHis.Add("1", "1 있다")
        StrFamilyHis.Add("2", "2 없다")
        StrFamilyHis.Add("3", "3 모른다")
        com_FamilyHis.DataSource = New BindingSource(StrFamilyHis, Nothing)
        com_FamilyHis.DisplayMember = "Value"
        com_FamilyHis.ValueMember = "Key"

        Dim StrSanitation = New Dictionary(Of String, String)()
        StrSanitation.Add("1", "1 깔끔하다")
        StrSanitation.Add("2", "2 보통이다")
        StrSanitation.Add("3", "3 더렵다")
        StrSanitation.Add("4", "4 기타")
        com_Sanitation.DataSource = New BindingSource(StrSanitation, Nothing)
        com_Sanitation.DisplayMember = "Value"
        com_Sanitation.ValueMember = "Key"

        Dim StrConduct = New Dictionary(Of String, String)()
        StrConduct.Add("1", "1 많은편이다")
        StrConduct.Add("2", "2 적다")
        StrConduct.Add("3", "3 같은행동반복한다")
        StrConduct.Add("4", "4 독특한버릇이있다")
        com_Conduct.DataSource = New BindingSource(StrConduct, Nothing)
        com_Conduct.DisplayMember = "Value"
        com_Conduct.ValueMember = "Key"

        Dim StrPosture = New Dictionary(Of String, String)()
        StrPosture.Add("1", "1 협조적이다")
        StrPosture.Add("2", "2 반항적이다")
        StrPosture.Add("3", "3 의심한다")
        StrPosture.Add("4", "4 비협조적이다")
        StrPosture.Add("5", "5 신경질적이다")
        com_Posture.DataSource = New BindingSource(StrPosture, Nothing)
        com_Posture.DisplayMember = "Value"
        com_Posture.ValueMember = "Key"

        Dim StrEmotion = New Dictionary(Of String, String)()
        StrEmotion.Add("1", "1 우울하다")
        StrEmotion.Add("2", "2 무감동하다")
        StrEmotion.Add("3", "3 변화가많다")
        StrEmotion.Add("4", "4 처절하다")
        com_Emotion.DataSource = New BindingSource(StrEmotion, Nothing)
        com_Emotion.DisplayMember = "Value"
        com_Emotion.ValueMember = "Key"

        Dim StrFriendship = New Dictionary(Of String, String)()
        StrFriendship.Add("1", "1 많다")
        StrFriendship.Add("2", "2 적다")
        StrFriendship.Add("3", "3 극소수다")
        StrFriendship.Add("4", "4 없다")
        com_Friendship.DataSource = New BindingSource(StrFriendship, Nothing)
        com_Friendship.DisplayMember = "Value"
        com_Friendship.ValueMember = "Key"

        Dim StrPurpose = New Dictionary(Of String, String)()
        StrPurpose.Add("1", "1 말이많다")
        StrPurpose.Add("2", "2 말이없다")
        StrPurpose.Add("3", "3 제멋대로 말한다")
        StrPurpose.Add("4", "4 조리에맞다")
        StrPurpose.Add("5", "5 부적절하다")
        StrPurpose.Add("6", "6 분명한 용어를 사용한다")
        StrPurpose.Add("7", "7 추상적인 용어를 사용한다")
        com_Purpose.DataSource = New BindingSource(StrPurpose, Nothing)
        com_Purpose.DisplayMember = "Value"
        com_Purpose.ValueMember = "Key"

        Dim StrDelusion = New Dictionary(Of String, String)()
        StrDelusion.Add("1", "1 있다")
        StrDelusion.Add("2", "2 없다")
        StrDelusion.Add("3", "3 모호하다")
        StrDelusion.Add("4", "4 기타")
        com_Delusion.DataSource = New BindingSource(StrDelusion, Nothing)
        com_Delusion.DisplayMember = "Value"
        com_Delusion.ValueMember = "Key"
        ' com_Delusion, com_Auditory and com_Actuality show the same StrDelusion entries. Each has
        ' its own BindingSource, so their selections move independently, but editing StrDelusion
        ' changes all three lists.
        com_Auditory.DataSource = New BindingSource(StrDelusion, Nothing)
        com_Auditory.DisplayMember = "Value"
        com_Auditory.ValueMember = "Key"
        com_Actuality.DataSource = New BindingSource(StrDelusion, Nothing)
        com_Actuality.DisplayMember = "Value"
        com_Actuality.ValueMember = "Key"

        Dim StrRecognize = New Dictionary(Of String, String)()
        StrRecognize.Add("1", "1 시간")
        StrRecognize.Add("2", "2 장소")
        StrRecognize.Add("3", "3 사람")
        StrRecognize.Add("4", "4 혼돈")
        StrRecognize.Add("5", "5 없다")
        com_Recognize.DataSource = New BindingSource(StrRecognize, Nothing)
        com_Recognize.DisplayMember = "Value"
        com_Recognize.ValueMember = "Key"

        Dim StrPrognosis = New Dictionary(Of String, String)()
        StrPrognosis.Add("1", "1 높다")
        StrPrognosis.Add("2", "2 낮다")
        StrPrognosis.Add("3", "3 기타")
        com_Prognosis.DataSource = New BindingSource(StrPrognosis, Nothing)
        com_Prognosis.DisplayMember = "Value"
        com_Prognosis.ValueMember = "Key"


        Dim StrProtector = New Dictionary(Of String, String)()
        StrProtector.Add("1", "1 과잉보호")
        StrProtector.Add("2", "2 간섭")
        StrProtector.Add("3", "3 무관심")
        StrProtector.Add("4", "4 기타")
        com_Protector.DataSource = New BindingSource(StrProtector, Nothing)
        com_Protector.DisplayMember = "Value"
        com_Protector.ValueMember = "Key"
        Dim StrSkRecognize = New Dictionary(Of String, String)()
        StrSkRecognize.Add("1", "1 충분하다")
        StrSkRecognize.Add("2", "2 보통이다")
        StrSkRecognize.Add("3", "3 부족하다")
        StrSkRecognize.Add("4", "4 전혀이해하지못한다")
        com_SkRecognize.DataSource = New BindingSource(StrSkRecognize, Nothing)
        com_SkRecognize.DisplayMember = "Value"
        com_SkRecognize.ValueMember = "Key"
    End Sub

    ''' <summary>
    ''' Reads cells from the active row by column index: 1 chart text, 12 record key, 14 type code,
    ''' 3 name, 4 sex, 5 age, 6 ward code, 15 phone, 16 address, 13 doctor value and 8 admission
    ''' date. mNew runs before anything is filled in.
    ''' </summary>
    Private Sub spr_IbwonList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_IbwonList.CellDoubleClick
        Dim intRow As Integer
        Call mNew()
        intRow = spr_IbwonList.Sheets(0).ActiveRowIndex
        txt_chart.Text = spr_IbwonList.Sheets(0).Cells(intRow, 1).Value
        ' Appending "" turns a Nothing cell into an empty string, so the Tag always holds a
        ' string. mDelete's Val check then treats a blank key as 0.
        txt_chart.Tag = spr_IbwonList.Sheets(0).Cells(intRow, 12).Value & ""
        ' A code outside 04 to 09 clears txt_yuhyung.Text, while the Tag below still
        ' takes the new code.
        Select Case spr_IbwonList.Sheets(0).Cells(intRow, 14).Value
            Case "04"
                txt_yuhyung.Text = "건강보험"
            Case "05"
                txt_yuhyung.Text = "의료급여"
            Case "06"
                txt_yuhyung.Text = "일반"
            Case "07"
                txt_yuhyung.Text = "자보"
            Case "08"
                txt_yuhyung.Text = "산재"
            Case "09"
                txt_yuhyung.Text = "보험100%"
            Case Else
                txt_yuhyung.Text = ""
        End Select
        ' The raw code is kept in the Tag even when the label above is blank.
        txt_yuhyung.Tag = spr_IbwonList.Sheets(0).Cells(intRow, 14).Value
        txt_suName.Text = spr_IbwonList.Sheets(0).Cells(intRow, 3).Value
        txt_Sex.Text = spr_IbwonList.Sheets(0).Cells(intRow, 4).Value
        txt_age.Text = spr_IbwonList.Sheets(0).Cells(intRow, 5).Value
        txt_bscode.Text = spr_IbwonList.Sheets(0).Cells(intRow, 6).Value
        txt_Tel.Text = spr_IbwonList.Sheets(0).Cells(intRow, 15).Value
        txt_Juso.Text = spr_IbwonList.Sheets(0).Cells(intRow, 16).Value
        ' Selection matches on the combo's Key values, so this cell must hold a value in the same
        ' form as the keys MCombox_Doctor loaded.
        com_jinchal.SelectedValue = spr_IbwonList.Sheets(0).Cells(intRow, 13).Value
        AdmissionDateInput.Text = spr_IbwonList.Sheets(0).Cells(intRow, 8).Value
        ' nnhLoad runs last, after txt_chart.Tag and every other field from the row has been set.
        Call nnhLoad()
    End Sub

    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        Call mSave()
    End Sub

    Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click
        Call mDelete()
    End Sub

    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        Call mNew()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        Call mPrint()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Close()
    End Sub

End Class
