' Batch recording of prescription doses in a FarPoint spread grid. Each row is one prescription
' line with six dose slots, and each slot is three adjacent columns: check, nurse, then time. Rows
' are appended by ActingSpreadDisplay, and a row's Tag carries an SprTag with the saved state of
' each slot. Doses are marked through column-header clicks (allActing), a context menu over the
' selection (blockActing), Enter in a time cell, or the overlay time box mtxtTime. mtxtTime.Tag
' carries the target column from CellClick to the box's KeyDown, and Cell_Temp carries a cell's
' text from EditModeOn to EditModeOff.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports cspModCommon

Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Per-row state kept in a grid row's Tag. allActing reads each slot's saved Chk and User from
    ''' timeR, using indexes 0 to 5 for C1 to C6. blockActing skips any row whose Tag is Nothing.
    ''' </summary>
    Private Structure SprTag
        Public BsCode As String
        Public Suname As String
        Public Sex As String
        Public Nai As String
        Public Yscode As String
        Public YsMyung As String
        Public Yongbup As String
        Public Chamgo As String
        Public ilto As Double
        Public Haesu As Integer
        Public User As String
        Public Hcode As String
        Public Mcode As String
        Public Ymd As String
        Public Saup As String
        Public Chart As String
        Public JrAuto As Double
        Public JyAuto As Double
        Public Fibymd As String
        Public Ibymd As String
        Public Teymd As String
        Public Yuhyung As String
        Public Dup As String
        Public MdAuto As Double
        Public BrCode As String
        Public Jinchal As String
        Public ActUser As String
        Public ActDate As String
        Public oActing As String
        Public timeR() As TimeStampRecord
    End Structure

    ''' <summary>
    ''' Appends one row to sheet 1 from a prescription record, a code record and the per-slot time
    ''' records. Dose slots are pre-filled only where the record's Chk is "1".
    ''' </summary>
    Private Sub ActingSpreadDisplay(ByVal tlR As ToyakListRecord, clR As CodeListRecord,
                                    tsR() As TimeStampRecord,
                                    ByVal mdUser As String)

        With spr_ActingList.Sheets(1)
            ' The row is appended at the end, so RowCount - 1 is the new row for every write
            ' below.
            .AddRows(spr_ActingList.Sheets(1).RowCount, 1)

            .Cells(.RowCount - 1, 0).Value = Bstrim(tlR.bsCode, 1) '처방번호(BsCode)'
            .Cells(.RowCount - 1, 1).Value = tlR.Chart '등록번호(Chart)'
            .Cells(.RowCount - 1, 2).Value = tlR.Suname '환자명(Suname)
            ' Sex and age are joined with a slash, so "F" and 45 show as "F/45".
            .Cells(.RowCount - 1, 3).Value = tlR.Sex & "/" & tlR.Age ' '성’+’나이’(Sex+Nai)'
            .Cells(.RowCount - 1, 4).Value = clR.ysCode  '의사(Yscode)'
            .Cells(.RowCount - 1, 5).Value = clR.ysMyung ' '의사명'
            .Cells(.RowCount - 1, 6).Value = clR.Yongbup ' '용법'
            .Cells(.RowCount - 1, 7).Value = clR.Chamgo   ''참고'
            ' Uses four decimals with thousands grouping, so 1234.5 shows as "1,234.5000".
            .Cells(.RowCount - 1, 8).Value = Format(clR.Ilto, "#,##0.0000")  ''일투'
            ' Slot k uses columns 9+3k (check), 10+3k (user) and 11+3k (time), so slot 2 lands in
            ' 15, 16 and 17. Six slots fill 9 to 26 and leave 27 to 30 for the hidden codes.
            For mCol = 0 To UBound(tsR)
                ' Only Chk "1" pre-fills a slot. Any other value, including "2", shows an
                ' unchecked box with a blank nurse and time.
                If Trim(tsR(mCol).Chk) = "1" Then
                    .Cells(.RowCount - 1, 9 + mCol * 3).Value = True            'Chk 디폴트 True'
                    .Cells(.RowCount - 1, 10 + mCol * 3).Value = Trim(tsR(mCol).User) '실시자 기본'
                    .Cells(.RowCount - 1, 11 + mCol * 3).Value = tsR(mCol).tTime    '실시시간 기본'
                Else
                    .Cells(.RowCount - 1, 9 + mCol * 3).Value = False       'Chk 디폴트 False'
                    .Cells(.RowCount - 1, 10 + mCol * 3).Value = ""  '실시자 기본'
                    .Cells(.RowCount - 1, 11 + mCol * 3).Value = ""     '실시시간 기본'
                End If

            Next mCol

            '히든처리 '
            .Cells(.RowCount - 1, 27).Value = clR.hCode '처방코드(Hcode)'
            .Cells(.RowCount - 1, 28).Value = clR.mCode '컵셋코드(Mcode)'
            .Cells(.RowCount - 1, 29).Value = clR.Haesu ' '해수'
            ' A blank or all-space mdUser is stored as "", and any other value is stored
            ' untrimmed.
            .Cells(.RowCount - 1, 30).Value = IIf(Trim(mdUser) = "", "", mdUser)   ''MDAuto'
        End With

    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs after a cell edit ends and compares the cell's text with the Cell_Temp saved by
    ''' EditModeOn, so EditModeOn must have run first.
    ''' </summary>
    Private Sub spr_ActingList_EditModeOff(sender As Object, e As EventArgs)
        ''계산''
        With spr_ActingList.Sheets(0)
            ' Column 0 acts as a changed flag. It is set to 1 only when an edit outside column 0
            ' actually changed the text.
            If .ActiveColumnIndex <> 0 Then
                If Cell_Temp <> .ActiveCell.Text Then
                    .Cells(.ActiveRowIndex, 0).Value = 1
                End If
            End If
            ' Totals TFtoInt of every third column from 15 to 30 in the edited row and writes the
            ' result to column 56.
            Dim mValue As Integer = 0
            Dim Row As Integer = .ActiveRowIndex
            mValue = TFtoInt(.Cells(Row, 15).Value)
            mValue += TFtoInt(.Cells(Row, 18).Value)
            mValue += TFtoInt(.Cells(Row, 21).Value)
            mValue += TFtoInt(.Cells(Row, 24).Value)
            mValue += TFtoInt(.Cells(Row, 27).Value)
            mValue += TFtoInt(.Cells(Row, 30).Value)
            .Cells(Row, 56).Value = mValue
        End With
    End Sub

    Private Sub spr_ActingList_EditModeOn(sender As Object, e As EventArgs)
        ' Saves the active cell's text before editing so EditModeOff can tell whether it changed.
        Cell_Temp = ""
        Cell_Temp = spr_ActingList.Sheets(0).ActiveCell.Text
    End Sub

    Private Sub spr_ActingList_KeyDown(sender As Object, e As KeyEventArgs) Handles spr_ActingList.KeyDown
        ' The row is taken from the active cell, so the slot ticked below is on the row the cursor
        ' is in.
        Dim mRow As Integer = spr_ActingList.Sheets("조회").ActiveRowIndex
        If e.KeyCode = Keys.Enter Then
            With spr_ActingList.Sheets("조회")
                ' Enter in a time column ticks that slot and records the current user's name as the
                ' nurse.
                If .ActiveColumnIndex = .Columns("시간1").Index Then
                    .Cells(mRow, .Columns("C1").Index).Value = 1
                    .Cells(mRow, .Columns("간호사1").Index).Value = CurrentUser.Name
                ElseIf .ActiveColumnIndex = .Columns("시간2").Index Then
                    .Cells(mRow, .Columns("C2").Index).Value = 1
                    .Cells(mRow, .Columns("간호사2").Index).Value = CurrentUser.Name
                ElseIf .ActiveColumnIndex = .Columns("시간3").Index Then
                    .Cells(mRow, .Columns("C3").Index).Value = 1
                    .Cells(mRow, .Columns("간호사3").Index).Value = CurrentUser.Name
                ElseIf .ActiveColumnIndex = .Columns("시간4").Index Then
                    .Cells(mRow, .Columns("C4").Index).Value = 1
                    .Cells(mRow, .Columns("간호사4").Index).Value = CurrentUser.Name
                ElseIf .ActiveColumnIndex = .Columns("시간5").Index Then
                    .Cells(mRow, .Columns("C5").Index).Value = 1
                    .Cells(mRow, .Columns("간호사5").Index).Value = CurrentUser.Name
                ElseIf .ActiveColumnIndex = .Columns("시간6").Index Then
                    .Cells(mRow, .Columns("C6").Index).Value = 1
                    .Cells(mRow, .Columns("간호사6").Index).Value = CurrentUser.Name
                End If
            End With
        End If
    End Sub

    Private Sub spr_ActingList_LeaveCell(sender As Object, e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles spr_ActingList.LeaveCell
    End Sub

    Private Sub com_code_DropDown(sender As Object, e As EventArgs) Handles com_code.DropDown
        Mcombo_Code()
    End Sub

    Private Sub Com_Yongbup_DropDown(sender As Object, e As EventArgs) Handles Com_Yongbup.DropDown
        Mcombo_Yongbup()
    End Sub

    ''' <summary>
    ''' With chk_Type0 checked, chk_Type1 to chk_Type6 are unchecked and enabled. Unchecking it only
    ''' disables them and keeps their checked state.
    ''' </summary>
    Private Sub chk_Type0_Click(sender As Object, e As EventArgs) Handles chk_Type0.Click
        If chk_Type0.Checked = True Then
            For mCol As Integer = 1 To 6
                Dim ct As DevComponents.DotNetBar.Controls.CheckBoxX =
                    CType(FindControlByName("chk_Type" & mCol, Me), DevComponents.DotNetBar.Controls.CheckBoxX)
                ct.Checked = False
                ct.Enabled = True
            Next

        Else
            For nCol As Integer = 1 To 6
                Dim ft As DevComponents.DotNetBar.Controls.CheckBoxX = CType(FindControlByName("chk_Type" & nCol, Me), DevComponents.DotNetBar.Controls.CheckBoxX)
                ft.Enabled = False
            Next
        End If

    End Sub

    ''' <summary>
    ''' Clears the column kept in Tag and hides the box, so a time is written only if Enter is
    ''' pressed before focus leaves.
    ''' </summary>
    Private Sub mtxtTime_Leave(sender As Object, e As EventArgs) Handles mtxtTime.Leave
        mtxtTime.Tag = Nothing
        mtxtTime.Text = ""

        mtxtTime.Visible = False
    End Sub

    ''' <summary>
    ''' Enter copies the typed time into every row's time cell in the column saved in mtxtTime.Tag.
    ''' </summary>
    Private Sub mtxtTime_KeyDown(sender As Object, e As KeyEventArgs) Handles mtxtTime.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim mTime As String
            mTime = mtxtTime.Text
            mTime = Replace(Trim(mTime), ":", "")
            ' Colons are stripped, then the text is rebuilt as the first two digits, a colon and
            ' the next two. "0930" becomes "09:30". "9:30" becomes "93:0", which fails IsDate, so
            ' nothing is written.
            mTime = Strings.Left(mTime, 2) & ":" & Mid(mTime, 3, 2)

            With spr_ActingList.Sheets("조회")
                If IsDate(mTime) = True Then
                    For mRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        ' Only rows that already hold a time in that column are overwritten, so
                        ' empty slots stay empty.
                        If Replace(CStr(.Cells(mRow, mtxtTime.Tag).Value), ":", "") <> "" Then
                            .Cells(mRow, mtxtTime.Tag).Value = mTime
                        End If
                    Next
                End If
            End With
        End If
    End Sub

    Private Sub spr_ActingList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_ActingList.CellClick
        ' Clicks act only while sheet index 0 is active. Clicks on a row header are ignored.
        If spr_ActingList.ActiveSheetIndex <> 0 Then Exit Sub

        If Not e.RowHeader Then
            If e.Button = MouseButtons.Left Then
                If e.ColumnHeader Then
                    With spr_ActingList.Sheets("조회")
                        Select Case e.Column
                            Case .Columns("C1").Index, .Columns("C2").Index, .Columns("C3").Index,
                                 .Columns("C4").Index, .Columns("C5").Index, .Columns("C6").Index
                                If e.ColumnHeader Then
                                    ' The header Tag toggles between "" and "1". The first click
                                    ' marks the whole column (Val("1") = 1), and the next click
                                    ' clears it (Val("") = 0).
                                    Dim vTag As String = IIf(Trim(.ColumnHeader.Cells(0, e.Column).Tag) = "", "1", "")
                                    .ColumnHeader.Cells(0, e.Column).Tag = vTag
                                    allActing(e.Column, Val(vTag))
                                End If
                        End Select
                    End With
                Else
                    With spr_ActingList.Sheets("조회")
                        Select Case e.Column
                            Case .Columns("C1").Index, .Columns("C2").Index, .Columns("C3").Index,
                                 .Columns("C4").Index, .Columns("C5").Index, .Columns("C6").Index
                                ' This relies on the nurse column sitting directly right of each
                                ' check column. The nurse is filled with the current user only
                                ' when blank.
                                If Trim(.Cells(e.Row, e.Column + 1).Value) = "" Then
                                    .Cells(e.Row, e.Column + 1).Value = CurrentUser.Name
                                End If

                        End Select
                    End With
                End If

            Else
                ' A non-left click on a time header opens the overlay time box over that header.
                If e.ColumnHeader Then
                    With spr_ActingList.Sheets("조회")
                        Select Case e.Column
                            Case .Columns("시간1").Index, .Columns("시간2").Index, .Columns("시간3").Index,
                                 .Columns("시간4").Index, .Columns("시간5").Index, .Columns("시간6").Index

                                ' The box's left offset is the row-header width plus the widths of
                                ' all columns before the clicked one.
                                Dim Lc As Integer = .RowHeader.Columns(0).Width
                                For mCol As Integer = 0 To e.Column - 1
                                    Lc += .Columns(mCol).Width
                                Next
                                mtxtTime.Location = New Point(spr_ActingList.Left + Lc, spr_ActingList.Top)
                                mtxtTime.Width = .Columns(e.Column).Width
                                ' The column index rides in Tag so mtxtTime_KeyDown knows where to
                                ' write.
                                mtxtTime.Tag = e.Column
                                mtxtTime.Text = ""

                                mtxtTime.Visible = True
                                mtxtTime.Focus()
                        End Select
                    End With
                Else
                    With spr_ActingList.Sheets("조회")
                    End With
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Marks (Value 1) or clears (Value 0) one check column for every row, guided by the saved slot
    ''' state in each row's SprTag.
    ''' </summary>
    Private Sub allActing(ByVal Col As Integer, ByVal Value As Integer)
        Dim mTime As String
        Dim mActing As String = ""
        Dim tTag As SprTag
        Dim cKey As String = ""

        With spr_ActingList.Sheets("조회")
            For mRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' This row's Tag must hold an SprTag whose timeR has at least six entries, because
                ' the slot index comes from the clicked check column.
                tTag = CType(.Rows(mRow).Tag, SprTag)
                Select Case Col
                    Case .Columns("C1").Index
                        mActing = tTag.timeR(0).Chk
                        cKey = tTag.timeR(0).User
                    Case .Columns("C2").Index
                        mActing = tTag.timeR(1).Chk
                        cKey = tTag.timeR(1).User
                    Case .Columns("C3").Index
                        mActing = tTag.timeR(2).Chk
                        cKey = tTag.timeR(2).User
                    Case .Columns("C4").Index
                        mActing = tTag.timeR(3).Chk
                        cKey = tTag.timeR(3).User
                    Case .Columns("C5").Index
                        mActing = tTag.timeR(4).Chk
                        cKey = tTag.timeR(4).User
                    Case .Columns("C6").Index
                        mActing = tTag.timeR(5).Chk
                        cKey = tTag.timeR(5).User
                End Select

                ' The time sits two columns right of the check column.
                mTime = Replace(.Cells(mRow, Col + 2).Text, ":", "")

                ' Any saved Chk other than 1 (given) or 2 (refused) counts as 0.
                If Val(mActing) < 1 Or Val(mActing) > 2 Then
                    mActing = 0
                End If

                ' Clearing skips slots saved as given or refused. For example, a saved Chk "2" in
                ' C3 keeps its check when the C3 header is toggled off.
                If Value = 0 Then
                    If Val(mActing) <= 0 Then .Cells(mRow, Col).Value = Value
                ElseIf Trim(mTime) <> "" Then
                    If .Cells(mRow, Col).Value = 0 Then
                        .Cells(mRow, Col).Value = 1
                        If Trim(cKey) = "" Then .Cells(mRow, Col + 1).Value = CurrentUser.Name
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub com_code_Enter(sender As Object, e As EventArgs) Handles com_code.Enter
        ' The code list is reloaded on entry as well as on drop-down.
        Mcombo_Code()

    End Sub

    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        ' Does nothing while FormLoad is False. Otherwise it reloads com_bydong2 from the selected
        ' com_bydong value.
        If Not FormLoad Then Exit Sub
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

    End Sub

    Private Sub frmBatchActing_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' ListLoad runs after the form is on screen rather than during construction.
        ListLoad()

    End Sub

    Private Sub mtxtTime_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles mtxtTime.MaskInputRejected

    End Sub

    Private Sub txt_chart_TextChanged(sender As Object, e As EventArgs) Handles txt_chart.TextChanged

    End Sub

    ''' <summary>
    ''' One handler serves three menu items, and the sender's name picks the state. mnuAct gives 1,
    ''' mnuRefuse gives 2, and mnuActcancel keeps the initial 0.
    ''' </summary>
    Private Sub mnuAct_Click(sender As Object, e As EventArgs) Handles mnuAct.Click, mnuActcancel.Click, mnuRefuse.Click
        Dim nActing As String = 0
        Dim sRow As Integer
        Dim oCol As Integer
        Dim Rct As String = sender.Name.ToString

        If Rct = mnuAct.Name.ToString Then
            nActing = 1
        ElseIf Rct = mnuRefuse.Name.ToString Then
            nActing = 2
        End If

        oCol = 0
        blockActing(sRow, nActing, oCol)

    End Sub

    ''' <summary>
    ''' Sets the selected doses to nActing (0 cancel, 1 given, 2 refused); a slot counts when the selection covers
    ''' one of its three columns. Given or refused needs a dose time.
    ''' </summary>
    Private Sub blockActing(ByVal Col As Long, ByVal nActing As String, Optional ByVal oCol As Integer = 0)
        Dim i As Long
        Dim j As Integer = 0
        Dim kk As Integer = 0

        Dim a() As Integer
        ' a always has at least one slot. With no selection, it keeps its default 0, and row 0 is
        ' then unchanged because none of its cells are selected.
        ReDim Preserve a(0)
        Dim ra As Integer = 0

        kk = 0
        With spr_ActingList.Sheets("조회")
            If .SelectionCount > 0 Then
                ' Row numbers are collected only for several ranges or for one range over more
                ' than one row. A single-row selection gives a its own row, and overlapping
                ' ranges add the same row more than once.
                a(0) = .GetSelection(0).Row
                If .SelectionCount > 1 Or .GetSelection(0).RowCount > 1 Then
                    Dim r As CellRange
                    For j = 0 To .SelectionCount - 1
                        r = .GetSelection(j)
                        For i = 0 To r.RowCount - 1
                            ReDim Preserve a(ra)
                            a(ra) = r.Row + i
                            ra += 1
                        Next i
                    Next j
                End If
            End If
            ' kk is the last index of the collected rows, which are walked from last to first.
            kk = UBound(a)

            For j = kk To 0 Step -1
                ' A negative row index or a row with no Tag is skipped.
                If a(j) < 0 OrElse .Rows(a(j)).Tag Is Nothing Then Continue For
                For k As Integer = 1 To 6
                    Dim cC As Integer = .Columns("C" & k).Index
                    ' A slot applies when the selection covers any of its three columns in this
                    ' row. For example, selecting rows 3 to 5 in 시간2 updates slot 2 in those three
                    ' rows.
                    If Not (.IsSelected(a(j), cC) Or .IsSelected(a(j), cC + 1) Or .IsSelected(a(j), cC + 2)) Then Continue For
                    ' Cancel sets the check to 0 and blanks the nurse, and the time is kept.
                    If Val(nActing) = 0 Then
                        .Cells(a(j), cC).Value = 0
                        .Cells(a(j), cC + 1).Value = ""
                    ElseIf Replace(.Cells(a(j), cC + 2).Text, ":", "") <> "" Then
                        .Cells(a(j), cC).Value = Val(nActing)
                        If Trim(.Cells(a(j), cC + 1).Text) = "" Then .Cells(a(j), cC + 1).Value = CurrentUser.Name
                    End If
                Next
            Next

        End With
    End Sub

    Private Sub dt_sYmd_Leave(sender As Object, e As EventArgs) Handles ActingDate.Leave
        ' The time combo is rebuilt whenever the acting-date control loses focus.
        ComboTimeSet()
    End Sub

    Private Sub cmbTime_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTime.SelectedIndexChanged

    End Sub

End Class
