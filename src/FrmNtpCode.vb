' Maintains groups of procedure codes stored in the ntpcode table. The left grid lists sections on
' its first sheet and pages through yj codes on its second, while the right grid edits the code
' rows of one section. Load prepares the grids and then mSearch fills both left sheets;
' double-clicking a section copies its rows, ordered by ntpc_dup, into the right grid and the two
' text boxes. Save and delete rewrite or drop every row of the section named in the text boxes,
' then reset the right grid and reload the lists through btn_mCancel_Click. Every SQL statement is
' built as text, with values passed through SqlText.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType

Public Class frmNtpCode
    ''' <summary>
    ''' Save and delete go ahead only when the trimmed aInsert or aDelete flag equals "1"; ID is
    ''' written as ntpc_username, and Name appears in the refusal messages.
    ''' </summary>
    Public mUsrR As userRecord

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string, then backslashes and single quotes are
    ''' doubled so the value can sit inside a quoted SQL literal, e.g. O'K\1 becomes O''K\\1.
    ''' </summary>
    Private Function SqlText(value As Object) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function

    Private Sub frmNtpCode_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Environment_Setting runs before mSearch so that sheet 1 starts empty, which makes
        ' yk_code page from offset 0, and so that the search combo has an index when Code_search
        ' reads it.
        SpreadSetCursor(Me)
        Environment_Setting()
        mSearch()
    End Sub

    Private Sub SuperTabStrip1_ItemClick(sender As Object, e As EventArgs) Handles tabSeek.ItemClick
        ' Tab 0 shows the section sheet; any other tab shows the yj code sheet.
        If tabSeek.SelectedTabIndex = 0 Then
            spr_mNtpcode.ActiveSheetIndex = 0
        Else
            spr_mNtpcode.ActiveSheetIndex = 1
        End If
    End Sub

    Private Sub spr_mNtpcode_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_mNtpcode.CellClick
        ' Only a right click attaches the popup menu to the grid.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ContextMenuBar1.SetContextMenuEx(Me.spr_mNtpcode, btn_popMenu2)
        End If

    End Sub

    Private Sub spr_mNtpcode_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_mNtpcode.CellDoubleClick
        Dim jcDB As DataTable
        Dim query As String

        ' Only rows of the section sheet open a section; double-clicks on the code sheet do
        ' nothing.
        If spr_mNtpcode.ActiveSheetIndex = 0 Then
            ' The right grid is emptied first, so a section with no stored rows leaves it with
            ' zero rows and the text boxes unchanged.
            spr_sNtpcode.Sheets(0).RowCount = 0
            query = ""
            query = query + vbLf + "SELECT ntpc_section, ntpc_sectionname, ntpc_code,ntpc_myung, ntpc_yscode, ntpc_ysmyung, ntpc_username, ntpc_etc1"
            ' ntpc_feedback is mapped to 1 or 0 in SQL so that CBool can fill the check column.
            query = query + vbLf + "       ,(case when ntpc_feedback = '1' then 1 else 0 end ) as ntpc_feedback"
            query = query + vbLf + "FROM ntpcode "
            query = query + vbLf + "WHERE ntpc_section = '" & SqlText(spr_mNtpcode.Sheets(0).Cells(e.Row, 0).Value) & "' "
            ' Save writes ntpc_dup as 1, 2, 3 and so on in grid order, so sorting on it restores
            ' the order in which rows were entered.
            query = query + vbLf + "ORDER BY ntpc_dup ASC "
            jcDB = My_SELECT(myCon, query, WSREC.DBDir)
            If jcDB.Rows.Count > 0 Then
                txtSection.Text = jcDB.Rows(0).Item("ntpc_section")
                txtSectionMyung.Text = jcDB.Rows(0).Item("ntpc_sectionname")
                ' The grid keeps at least 50 rows, leaving blank rows for new entries; e.g. 12
                ' stored rows give 50 rows, while 70 give 70.
                If jcDB.Rows.Count > 50 Then
                    spr_sNtpcode.Sheets(0).RowCount = jcDB.Rows.Count
                Else
                    spr_sNtpcode.Sheets(0).RowCount = 50
                End If

                For i As Integer = 0 To jcDB.Rows.Count - 1
                    spr_sNtpcode.Sheets(0).Cells(i, 0).Value = jcDB.Rows(i).Item("ntpc_code")        '시행코드
                    spr_sNtpcode.Sheets(0).Cells(i, 1).Value = jcDB.Rows(i).Item("ntpc_myung")       '시행명칭
                    spr_sNtpcode.Sheets(0).Cells(i, 2).Value = CBool(jcDB.Rows(i).Item("ntpc_feedback"))    'F
                    spr_sNtpcode.Sheets(0).Cells(i, 3).Value = jcDB.Rows(i).Item("ntpc_yscode")      '약수가코드
                    spr_sNtpcode.Sheets(0).Cells(i, 4).Value = jcDB.Rows(i).Item("ntpc_ysmyung")     '약수가명칭
                    spr_sNtpcode.Sheets(0).Cells(i, 5).Value = jcDB.Rows(i).Item("ntpc_etc1")        '용량
                    spr_sNtpcode.Sheets(0).Cells(i, 6).Value = jcDB.Rows(i).Item("ntpc_username")    '등록자

                Next
            End If
        End If

    End Sub
    Private Sub spr_mNtpcode_TopChange(sender As Object, e As FarPoint.Win.Spread.TopChangeEventArgs) Handles spr_mNtpcode.TopChange
        ' When the bottom visible row reported for viewport 0 equals the row count of the code
        ' sheet, the next page of 50 codes is appended.
        If spr_mNtpcode.GetViewportBottomRow(0) = spr_mNtpcode.Sheets(1).RowCount Then
            yk_code()
        End If
    End Sub
    Private Sub spr_sNtpcode_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_sNtpcode.CellClick


    End Sub
    Private Sub txt_SearchCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_SearchCode.KeyDown
        Dim ActRow As Integer = 0
        Dim ActCol As Integer = 0
        Dim XRow As Integer = 0

        ' The search runs from the active row down to the last row of the active sheet.
        XRow = spr_mNtpcode.ActiveSheet.RowCount - 1

        If e.KeyCode = Windows.Forms.Keys.Enter Then
            ' Index 0 searches the name column (1) of the section sheet; otherwise the code column
            ' (0) of whichever sheet is active. The found row is made active and scrolled to the
            ' top.
            If com_SearchGubun.SelectedIndex = 0 Then
                spr_mNtpcode.Search(0, txt_SearchCode.Text, False, False, False, False, spr_mNtpcode.ActiveSheet.ActiveRowIndex, 1, XRow, 1, ActRow, ActCol)
            Else
                spr_mNtpcode.Search(spr_mNtpcode.ActiveSheetIndex, txt_SearchCode.Text, False, False, False, False, spr_mNtpcode.ActiveSheet.ActiveRowIndex, 0, XRow, 0, ActRow, ActCol)
            End If
            spr_mNtpcode.ActiveSheet.SetActiveCell(ActRow, -1)
            Call spr_mNtpcode.ShowCell(0, 0, spr_mNtpcode.ActiveSheet.ActiveRowIndex, spr_mNtpcode.ActiveSheet.ActiveColumnIndex, FarPoint.Win.Spread.VerticalPosition.Top, FarPoint.Win.Spread.HorizontalPosition.Left)
        End If

    End Sub
    Private Sub txt_SearchCode_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_SearchCode.ButtonCustomClick
        If tabSeek.SelectedTabIndex = 0 Then
            ' On the code tab the button appends the next page of codes instead of rerunning a
            ' search.
            Code_search()

        Else
            yk_code()
        End If
    End Sub
    Sub mNew()

    End Sub
    Sub mSearch()
        Call Code_search()
        Call yk_code()
    End Sub
    Sub Code_search()
        Dim jcDB As DataTable
        Dim query As String
        query = ""
        ' Distinct section and name pairs form the list, so a section with many code rows appears
        ' once; rows with an empty section are left out.
        query = query + vbLf + "SELECT DISTINCT ntpc_section AS code, ntpc_sectionname AS myung"
        query = query + vbLf + "FROM ntpcode "
        query = query + vbLf + "WHERE ntpc_Section <> '' "
        ' An empty search box lists all sections. Otherwise the text is matched anywhere in the
        ' name (combo index 0) or in the code.
        If txt_SearchCode.Text <> "" Then
            If com_SearchGubun.SelectedIndex = 0 Then
                query = query + vbLf + "  AND ntpc_sectionname like '%" & SqlText(txt_SearchCode.Text) & "%' "
                query = query + vbLf + "ORDER BY ntpc_sectionname ASC "
            Else
                query = query + vbLf + "  AND ntpc_section like '%" & SqlText(txt_SearchCode.Text) & "%' "
                query = query + vbLf + "ORDER BY ntpc_Section ASC "
            End If
        Else
            query = query + vbLf + "ORDER BY ntpc_Section ASC "
        End If

        jcDB = My_SELECT(myCon, query, WSREC.DBDir)
        ' The sheet is reset before filling, so a query with no rows leaves the list empty.
        spr_mNtpcode.Sheets(0).RowCount = 0
        If jcDB.Rows.Count > 0 Then
            spr_mNtpcode.Sheets(0).RowCount = jcDB.Rows.Count
            For i As Integer = 0 To jcDB.Rows.Count - 1
                spr_mNtpcode.Sheets(0).Cells(i, 0).Value = jcDB.Rows(i).Item("code")
                spr_mNtpcode.Sheets(0).Cells(i, 1).Value = jcDB.Rows(i).Item("myung")
            Next
        End If
        jcDB = Nothing
    End Sub
    Sub yk_code()
        Dim jcDB As DataTable
        Dim query As String
        Dim cntCombo1 As Integer
        Dim AddRowN As Integer = 0


        ' Both counters hold the current row count of sheet 1: one is the LIMIT offset and the
        ' other is the first row to fill. E.g. 100 loaded rows give LIMIT 100,50 and fill rows 100
        ' to 149.
        cntCombo1 = spr_mNtpcode.Sheets(1).RowCount
        AddRowN = AddRowN + spr_mNtpcode.Sheets(1).RowCount

        query = ""
        query = query + vbLf + "SELECT ys_code AS code, jk_kormyung AS myung"
        query = query + vbLf + "FROM yj "
        ' ys_hcode is compared as text, so only values sorting strictly between '03' and '13'
        ' pass.
        query = query + vbLf + "WHERE ys_hcode > '03' "
        query = query + vbLf + "  AND ys_hcode < '13' "
        query = query + vbLf + "  AND ys_yakgu = '1' "
        query = query + vbLf + "  AND LEFT(ys_code, 3) <> 'ZZZ' "

        query = query + vbLf + "ORDER BY ys_code ASC "
        ' The offset comes first and the page size second, so each call fetches the next 50 codes
        ' after those already shown.
        query = query + vbLf + "Limit " & cntCombo1 & ",50"

        jcDB = My_SELECT(myCon, query, WSREC.DBDir)
        If jcDB.Rows.Count > 0 Then
            ' Rows are appended rather than replaced; a page with no rows leaves the sheet as it
            ' was.
            spr_mNtpcode.Sheets(1).RowCount = spr_mNtpcode.Sheets(1).RowCount + jcDB.Rows.Count
            For i As Integer = 0 To jcDB.Rows.Count - 1
                spr_mNtpcode.Sheets(1).Cells(i + AddRowN, 0).Value = jcDB.Rows(i).Item("code")
                spr_mNtpcode.Sheets(1).Cells(i + AddRowN, 1).Value = jcDB.Rows(i).Item("myung")
            Next
        End If
        jcDB = Nothing
    End Sub

    Sub Environment_Setting()
        spr_mNtpcode.TabStripInsertTab = False
        spr_sNtpcode.TabStripInsertTab = False

        ' Clearing sheet 1 makes the first yk_code call start at offset 0.
        spr_mNtpcode.Sheets(1).RowCount = 0

        com_SearchGubun.SelectedIndex = 0

        Dim tText As New TextCellType
        ' Column 3 of the right grid holds codes looked up in yj, and they are typed in upper
        ' case.
        tText.CharacterCasing = CharacterCasing.Upper
        spr_sNtpcode.Sheets(0).Columns(3).CellType = tText

    End Sub
    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click

        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name + "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The permission check comes before the confirmation, so a user without the insert right
        ' never sees it.
        If Msg("처치코드를 저장하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = DialogResult.Cancel Then
            Exit Sub
        End If

        Dim query As String
        Dim sec As String = ""
        Dim secNm As String = ""
        sec = Trim(txtSection.Text)
        secNm = Trim(txtSectionMyung.Text)

        If sec = "" Then
            Msg("구분코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtSection.Focus()
            Exit Sub
        End If

        If secNm = "" Then
            Msg("구분명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtSectionMyung.Focus()
            Exit Sub
        End If

        ' Every row is checked before the section is deleted, so a row that stops the save leaves
        ' the stored rows as they were.
        With spr_sNtpcode.Sheets(0)
            ' Rows up to the last row holding data are checked. A row with a code needs a name,
            ' and a checked F column needs a value in column 3. Rows without a code are skipped.
            For r As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(r, 0).Value <> "" AndAlso .Cells(r, 1).Value = "" Then
                    Msg("시행명칭을 입력하세요!", MessageBoxButtons.OK, 1, "")
                    .SetActiveCell(r, 1)
                    spr_sNtpcode.SetViewportTopRow(0, r)
                    Exit Sub
                End If
                If .Cells(r, 0).Value <> "" AndAlso .Cells(r, 2).Value = True AndAlso .Cells(r, 3).Value = "" Then
                    Msg("처방 업그레이드를 위해서는 약수가 코드를 입력해야 합니다.", MessageBoxButtons.OK, 1, "")
                    .SetActiveCell(r, 3)
                    spr_sNtpcode.SetViewportTopRow(0, r)
                    Exit Sub
                End If
            Next
        End With

        ' All rows of the section are deleted first, and then the rows in the grid are written
        ' back, so rows removed from the grid disappear from the table.
        query = " DELETE FROM ntpcode "
        query = query + vbCrLf + " WHERE ntpc_section = '" & SqlText(Trim(txtSection.Text)) & "' "
        My_EXECUTE(myCon, query, "")

        ' When the grid has no data, one row with an empty code and ntpc_dup 1 is stored instead,
        ' so the section and its name still appear in the distinct list built by Code_search.
        If spr_sNtpcode.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 Then
            query = " REPLACE INTO ntpcode "
            query = query + vbCrLf + " ( ntpc_section, ntpc_dup, ntpc_sectionname, ntpc_code, ntpc_myung, ntpc_feedback, ntpc_yscode, ntpc_ysmyung, ntpc_count, ntpc_username, ntpc_etc1, "
            query = query + vbCrLf + " ntpc_etc2, ntpc_etc3, ntpc_etc4, ntpc_etc5 ) "
            query = query + vbCrLf + " VALUES ( "
            query = query + vbCrLf + " '" & SqlText(sec) & "', 1, '" & SqlText(secNm) & "', '', '', '0', '', '', '', '" & SqlText(mUsrR.ID) & "', '', '', '', '', '' ) "
            My_EXECUTE(myCon, query, "")

            txtSection.Text = ""
            txtSectionMyung.Text = ""
            Code_search()
            Exit Sub
        End If

        With spr_sNtpcode.Sheets(0)
            Dim kmas As String
            Dim X As Integer = 0

            For r As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                If .Cells(r, 0).Value <> "" Then

                    If .Cells(r, 1).Value = "" Then
                        Msg("시행명칭을 입력하세요!", MessageBoxButtons.OK, 1, "")
                        .SetActiveCell(r, 1)
                        spr_sNtpcode.SetViewportTopRow(0, r)
                        Exit Sub
                    End If
                    ' A checked F cell is stored as '1', and anything else as '0'.
                    kmas = IIf(.Cells(r, 2).Value = True, "1", "0")

                    If kmas = "1" Then
                        If .Cells(r, 3).Value = "" Then
                            Msg("처방 업그레이드를 위해서는 약수가 코드를 입력해야 합니다.", MessageBoxButtons.OK, 1, "")
                            .SetActiveCell(r, 3)
                            spr_sNtpcode.SetViewportTopRow(0, r)
                            Exit Sub
                        End If

                    End If

                    ' X counts only rows that have a code, so ntpc_dup runs 1, 2, 3 without gaps
                    ' even when blank rows lie between entries.
                    X = X + 1
                    query = " REPLACE INTO ntpcode "
                    query = query + vbCrLf + " ( ntpc_section, ntpc_dup, ntpc_sectionname, ntpc_code, ntpc_myung, ntpc_feedback, ntpc_yscode, ntpc_ysmyung, ntpc_count, ntpc_username, ntpc_etc1, ntpc_etc2, "
                    query = query + vbCrLf + " ntpc_etc3, ntpc_etc4, ntpc_etc5 ) "
                    query = query + vbCrLf + " VALUES ( "
                    query = query + vbCrLf + " '" & SqlText(sec) & "', " & X & ", '" & SqlText(secNm) & "', '" & SqlText(.Cells(r, 0).Value) & "', '" & SqlText(.Cells(r, 1).Value) & "', '" & kmas & "', "     '시행코드, 시행명칭
                    ' ntpc_count receives the index of the last row holding data, not a count of
                    ' rows; e.g. data in rows 0 to 2 stores 2.
                    query = query + vbCrLf + " '" & SqlText(.Cells(r, 3).Value) & "', '" & SqlText(.Cells(r, 4).Value) & "', " & .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) & ", '" & SqlText(mUsrR.ID) & "', '" & SqlText(.Cells(r, 5).Value) & "', ' ', ' ', ' ', ' ' ) "       '약수가코드, 약수가명칭, 건수, 등록자, 용량
                    My_EXECUTE(myCon, query, "")

                End If

            Next

        End With
        ' The right grid is reset to 50 blank rows and mSearch runs again. Because sheet 1 is not
        ' cleared there, yk_code appends the next page of codes after those already loaded.
        btn_mCancel_Click(btn_mCancel, Nothing)
        If tabSeek.SelectedTabIndex = 0 Then
            Code_search()
        End If

    End Sub

    Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click

        If Trim(mUsrR.aDelete) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name + "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim query As String
        Dim sec As String = ""
        Dim secNm As String = ""
        ' Both text boxes must be filled, but only the section code selects the rows to delete;
        ' the name is not part of the WHERE clause.
        sec = Trim(txtSection.Text)
        secNm = Trim(txtSectionMyung.Text)

        If sec = "" Then
            Msg("구분코드를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtSection.Focus()
            Exit Sub
        End If

        If secNm = "" Then
            Msg("구분명칭을 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            txtSectionMyung.Focus()
            Exit Sub
        End If

        If Msg("처치코드를 삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "") = DialogResult.Cancel Then
            Exit Sub
        End If


        ' Every row of the section is removed, including the placeholder row that save writes for
        ' an empty grid.
        query = " DELETE FROM ntpcode "
        query = query + vbCrLf + " WHERE ntpc_section = '" & SqlText(Trim(txtSection.Text)) & "' "
        My_EXECUTE(myCon, query, "")
        btn_mCancel_Click(btn_mCancel, Nothing)
        If tabSeek.SelectedTabIndex = 0 Then
            Code_search()
        End If
    End Sub

    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        ' Setting the count to 0 and then to 50 wipes all values while leaving 50 blank rows for
        ' entry.
        spr_sNtpcode.Sheets(0).RowCount = 0
        spr_sNtpcode.Sheets(0).RowCount = 50
        Call mSearch()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True and the trimmed jk_kormyung of the first matching yj row; on no match it
    ''' returns False with ysMyung left as an empty string.
    ''' </summary>
    Private Function ysCodeSeek(ysCode As String, ByRef ysMyung As String) As Boolean

        Dim jcDB As DataTable
        Dim query As String
        Dim seek As Boolean

        ysMyung = ""

        query = " SELECT jk_kormyung FROM yj "
        query = query & " WHERE ys_code = '" & SqlText(ysCode) & "' "

        jcDB = My_SELECT(myCon, query, "")

        If jcDB.Rows.Count = 0 Then
            seek = False
        Else
            seek = True
            ysMyung = Trim(jcDB.Rows(0).Item("jk_kormyung") & "")
        End If

        jcDB = Nothing
        Return seek

    End Function

    Private Sub spr_sNtpcode_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles spr_sNtpcode.DialogKey

        Dim ActRow As Integer = 0
        Dim ActCol As Integer = 0
        Dim ysCode As String
        Dim ysMyung As String = ""
        With spr_sNtpcode.Sheets(0)
            ActRow = .ActiveRowIndex
            ActCol = .ActiveColumnIndex
            ' Columns are found by their header labels, so these labels must match the grid's
            ' column headers.
            Select Case e.KeyCode
                Case Keys.Enter
                    ' Enter moves along code, name, F, then either column 3 (when F is checked) or
                    ' back to the code, then from column 3 to 용량 and back to the code. An empty
                    ' code, name or column 3 value keeps the cursor where it is.
                    Select Case ActCol
                        Case .Columns("시행코드").Index
                            If Trim(CType(.Cells(ActRow, .Columns("시행코드").Index).Value, String)) = "" Then Exit Sub
                            .SetActiveCell(ActRow, .Columns("시행명칭").Index)

                        Case .Columns("시행명칭").Index
                            If Trim(CType(.Cells(ActRow, .Columns("시행명칭").Index).Value, String)) = "" Then Exit Sub
                            .SetActiveCell(ActRow, .Columns("F").Index)
                        Case .Columns("F").Index
                            If .Cells(ActRow, .Columns("F").Index).Value = True Then
                                .SetActiveCell(ActRow, .Columns("약수가코드").Index)
                            Else
                                .SetActiveCell(ActRow, .Columns("시행코드").Index)
                            End If
                        Case .Columns("약수가코드").Index
                            If Trim(CType(.Cells(ActRow, .Columns("약수가코드").Index).Value, String)) = "" Then Exit Sub
                            ' A numeric value passes through NumFormat before the lookup, and any
                            ' other value is looked up as typed.
                            If IsNumeric(.Cells(ActRow, .Columns("약수가코드").Index).Value) Then
                                ysCode = NumFormat(.Cells(ActRow, .Columns("약수가코드").Index).Value)
                            Else
                                ysCode = .Cells(ActRow, .Columns("약수가코드").Index).Value
                            End If

                            ' When the code is found, its name fills the next column and the
                            ' cursor moves on. When it is not found, the name is cleared and a
                            ' message is shown, and the cursor stays on the code.
                            If ysCodeSeek(ysCode, ysMyung) Then
                                .Cells(ActRow, .Columns("약수가명칭").Index).Value = ysMyung
                                .SetActiveCell(ActRow, .Columns("용량").Index)
                            Else
                                .Cells(ActRow, .Columns("약수가명칭").Index).Value = ""
                                MsgBox("코드(" & ysCode & ")는 미등록 코드입니다.!!", MsgBoxStyle.Information, "예시 회사")
                            End If

                        Case .Columns("용량").Index
                            Dim chkNumber As Single
                            If IsNumeric(.Cells(ActRow, .Columns("용량").Index).Value) Then
                                chkNumber = .Cells(ActRow, .Columns("용량").Index).Value
                            End If
                            .SetActiveCell(ActRow, .Columns("시행코드").Index)

                    End Select

                Case Keys.Delete
                    ' Delete removes the whole row only when the cursor is on the code column; in
                    ' other columns the key is left to the grid.
                    If ActCol = .Columns("시행코드").Index Then
                        .RemoveRows(ActRow, 1)
                    End If

                Case Keys.Insert
                    ' Insert adds a blank row at the active row, pushing the current row down.
                    .AddRows(ActRow, 1)
            End Select
        End With

    End Sub
End Class
