' Batch entry form for vital signs recorded for a whole ward at one date and time. Each row of the
' "조회" sheet pairs a VitalRecord, kept in the row's Tag, with measurement cells. vsReadFromSpread
' merges the two into a vitalSignRecord. vsSave then inserts or updates each row that has values
' and deletes stored rows whose values were cleared, while vsDelete removes every stored row
' shown. Each write is followed by a certificate request and an nstprAddFromVs call. The save and
' delete buttons run their work through modCommon.Transaction on myCon, and the time drop-down
' lists batch times already stored for the chosen date and ward.
Partial Public Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

    '세로기록 저장......
    Private Function vsSave(Optional NewSave As Boolean = False) As Boolean
        ' Without permission nothing is written and False is returned; the loop below also returns
        ' True even when rows are skipped, so the result only reports these early exits.
        If cspModCommon.clsCert.Permission(mUsrR) = False Then vsSave = False : Exit Function

        ' The selected nurse is the default for rows whose own nurse cell is blank; an empty combo
        ' falls back to the logged-in user's name.
        Dim nurse As String = Trim(com_Nurse.Text) : If nurse = "" Then nurse = mUsrR.Name

        Dim sYmd As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim vTime As String = Replace(dtpTime.Text, ":", "")
        ' NewSave ignores the date and time pickers and stamps every saved row with the current
        ' clock time as yyyyMMdd and HHmm.
        If NewSave = True Then
            sYmd = Date.Now.ToString("yyyyMMdd")
            vTime = Date.Now.ToString("HHmm")
        End If

        '바이탈 사인과 간호사특이사항......
        If vTime Is Nothing Then
            cspModCommon.modCommon.Msg("시간이 올바르지 않습니다..!!")
            Return False

        End If

        If String.IsNullOrWhiteSpace(vTime) = True Then

            cspModCommon.modCommon.Msg("시간이 올바르지 않습니다..!!")
            Return False

        End If


        '조회했던 자료에서 입력한 자료만큼만 저장..
        Dim fpSheet As FarPoint.Win.Spread.SheetView = sprList.Sheets("조회")
        For i As Integer = 0 To fpSheet.RowCount - 1

            ' A row counts as entered only if at least one value column holds non-blank text.
            Dim checkValue As Boolean = spreadColDataExist(i) 'True이면 값들 입력......
            Dim vsR As ComPublic.frmVital.vitalSignRecord = vsReadFromSpread(i, sYmd, nurse, vTime)

            Dim repeatCheckStr As String = ""
            ' Schedule and stay-over checks run only when setup 153 is "Y" and the row is new
            ' (Auto = 0), so edits to stored rows are never re-checked; answering No skips just
            ' this row and the loop moves on.
            If checkValue = True And UCase(cspModCommon.modCommon.WSREC.Setup153) = "Y" And vsR.Auto = 0 Then
                If ptScheduleCheck(vsR.Chart, vsR.Ymd, vsR.Time, repeatCheckStr) = True Then
                    If MsgBox(vsR.Suname & "님은 " & repeatCheckStr & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", vbYesNo) = vbNo Then
                        Continue For
                    End If

                End If
                ' The same repeatCheckStr variable is reused, so this message shows the stay-over
                ' check's text, not the schedule check's.
                If stayOverCheck(vsR.Chart, sYmd, vsR.Time, repeatCheckStr) = True Then
                    If MsgBox(vsR.Suname & "님은 " & repeatCheckStr & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", vbYesNo) = vbNo Then
                        Continue For
                    End If

                End If

            End If


            Dim vsAuto As Long
            ' Forcing Auto to 0 makes NewSave insert a fresh record even for a row loaded from
            ' storage, leaving the stored one untouched; rows without values are then skipped
            ' entirely, so NewSave never deletes.
            If NewSave = True Then
                vsAuto = 0
                vsR.Auto = 0
                vsR.Ymd = sYmd
                vsR.Time = vTime
            Else
                vsAuto = vsR.Auto
            End If
            Dim saveKind As cspModCommon.SaveLogKind = cspModCommon.SaveLogKind.NONE

            ' Rows that are neither entered nor stored are ignored; the remaining cases are a
            ' stored row with its values cleared (delete) or any row with values (insert or
            ' update).
            If checkValue Or vsR.Auto > 0 Then

                If vsR.Auto > 0 And checkValue = False Then
                    ' Only the delete path sets a log kind; inserts and updates go to the
                    ' certificate request with NONE.
                    saveKind = cspModCommon.SaveLogKind.DELETE_ONE

                    Dim vsTableSet As New cspModCommon.VsRepository(mUsrR.ID)
                    vsTableSet.DeleteOne(vsR.Auto, EMRSignAuto)

                Else
                    ' New rows get the server time as their input time; updated rows keep their
                    ' original input time, get one if it was blank, and record who changed them
                    ' and when.
                    If vsR.Auto = 0 Then
                        vsR.inDate = cspModCommon.modCommon.ServerTimeSeek
                    Else
                        If Trim(vsR.inDate) = "" Then
                            vsR.inDate = cspModCommon.modCommon.ServerTimeSeek
                        End If
                        vsR.upUser = mUsrR.ID
                        vsR.Update = cspModCommon.modCommon.ServerTimeSeek
                    End If

                    ' Etc1 "1" marks the row as a measurement; com_hTime_DropDown only lists times
                    ' of rows carrying this mark.
                    vsR.Etc1 = "1" '자료의 구분......
                    ' VsTableInsert returns the row's key, which the certificate request below
                    ' needs, so for new rows vsAuto changes from 0 to the stored key here.
                    vsAuto = ComPublic.frmVital.VsTableInsert(vsR, EMRSignAuto)

                End If
                'Certificate...
                If cspModCommon.clsCert.RequestE(mUsrR, saveKind, cspModCommon.RequestKind.request일반전실기록, New cspModCommon.Cert.RequestKey(vsAuto)) = True Then VistalSignCertUpdate(vsAuto)
                ' Runs after every insert, update and delete, so the related record is refreshed
                ' from the same vitalSignRecord.
                ComPublic.frmVital.nstprAddFromVs(vsR, mUsrR.ID)

            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Marks one stored vital-sign row as certified by setting vs_etc5 to "2"; vsSave calls it only
    ''' when the certificate request succeeds.
    ''' </summary>
    Private Sub VistalSignCertUpdate(auto As Long)
        Dim CertStr As String = $"
UPDATE vs SET
  vs_etc5 = '2'
WHERE vs_auto = {auto}"

        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, CertStr, cspModCommon.modCommon.WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Deletes every stored row on the sheet, identified by a non-zero Auto, whether or not its
    ''' cells still hold values; unsaved rows are skipped.
    ''' </summary>
    Private Function vsDelete() As Boolean
        If cspModCommon.clsCert.Permission(mUsrR) = False Then vsDelete = False : Exit Function
        ' Unlike vsSave, a blank nurse combo is passed on as blank here.
        Dim nurse As String = Trim(com_Nurse.Text)

        Dim sYmd As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim vTime As String = Replace(dtpTime.Text, ":", "")
        '바이탈 사인과 간호사특이사항......
        Dim fpSheet As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)

        For i As Integer = 0 To fpSheet.RowCount - 1

            Dim vsR As ComPublic.frmVital.vitalSignRecord = vsReadFromSpread(i, sYmd, nurse, vTime)

            ' Each deleted row is logged as DELETE_ONE with its own key and then passed to
            ' nstprAddFromVs.
            If vsR.Auto > 0 Then
                Dim vsTableSet As New cspModCommon.VsRepository(mUsrR.ID)
                vsTableSet.DeleteOne(vsR.Auto, EMRSignAuto)
                cspModCommon.clsCert.RequestE(mUsrR, cspModCommon.SaveLogKind.DELETE_ONE, cspModCommon.RequestKind.request일반전실기록, New cspModCommon.Cert.RequestKey(vsR.Auto))
                nstprAddFromVs(vsR, mUsrR.ID)
            End If

        Next

        Return True

    End Function

    ''' <summary>
    ''' Builds a record from one sheet row: identity fields come from the VitalRecord in the row's
    ''' Tag, measurements come from the cells by column name, and blanks are filled from the
    ''' arguments or the current user.
    ''' </summary>
    Private Function vsReadFromSpread(Row As Integer, Ymd As String, Nurse As String, vsTime As String) As ComPublic.frmVital.vitalSignRecord
        Dim vital As New ComPublic.frmVital.vitalSignRecord
        '바이탈 사인과 간호사특이사항......

        Dim vr As New VitalRecord
        With sprList.Sheets("조회")

            vr = .Rows(Row).Tag

            ' The checkbox column C2 becomes Etc3 "1" when checked and "0" otherwise.
            vital.Etc3 = IIf(Trim(.Cells(Row, .Columns("C2").Index).Value) = "True", "1", "0")
            vital.bsCode = vr.BsCode
            vital.Chart = vr.Chart
            vital.Suname = vr.Suname

            '수정-비수정 자료......
            vital.Nurse = Trim(.Cells(Row, .Columns("간호사").Index).Value)
            If Trim(vital.Nurse) = "" Then vital.Nurse = Nurse
            vital.Hulap2 = Trim(.Cells(Row, .Columns("혈압(고)").Index).Value)
            vital.Hulap1 = Trim(.Cells(Row, .Columns("혈압(저)").Index).Value)
            vital.Maekbak = Trim(.Cells(Row, .Columns("맥박").Index).Value)
            vital.Hohup = Trim(.Cells(Row, .Columns("호흡").Index).Value)
            vital.Cheon = Trim(.Cells(Row, .Columns("체온").Index).Value)

            vital.Weight = Trim(.Cells(Row, .Columns("체중").Index).Value)
            vital.Height = Trim(.Cells(Row, .Columns("신장").Index).Value)
            vital.Bmi = Trim(.Cells(Row, .Columns("BMI").Index).Value)
            ' BMI is calculated only when its cell is blank and both weight and height are given;
            ' a typed BMI is kept as entered.
            If Trim(vital.Bmi) = "" And Trim(vital.Weight) <> "" And Trim(vital.Height) <> "" Then
                vital.Bmi = bmiCalculate(vital.Weight, vital.Height)
            End If

            vital.Glucose = Trim(.Cells(Row, .Columns("BST").Index).Value)
            vital.SPO2 = Trim(.Cells(Row, .Columns("SPO2").Index).Value)
            vital.inTake = Trim(.Cells(Row, .Columns("InTake").Index).Value)
            vital.Urine = Trim(.Cells(Row, .Columns("Urine").Index).Value)
            vital.Stools = Trim(.Cells(Row, .Columns("Stools").Index).Value)
            vital.Fluids = Trim(.Cells(Row, .Columns("TotalFluids").Index).Value)


            vital.Blood = Trim(.Cells(Row, .Columns("Blood").Index).Value)
            vital.Aspiration = Trim(.Cells(Row, .Columns("Aspiration").Index).Value)
            vital.Drainage = Trim(.Cells(Row, .Columns("Drainage").Index).Value)
            vital.Vomitus = Trim(.Cells(Row, .Columns("Vomitus").Index).Value)
            vital.Etc4 = Trim(.Cells(Row, .Columns("비고").Index).Value)

            vital.USERNAME = vr.username
            If Trim(vital.USERNAME) = "" Then vital.USERNAME = mUsrR.ID

            ' Auto from the Tag decides the save path: 0 means the row was never stored.
            vital.Auto = vr.auto
            vital.inDate = vr.indate

            vital.FIbymd = vr.Fymd '입원일자
            vital.Ibymd = vr.ibYmd '입원일자
            vital.Saup = vr.Saup '병원사업자
            vital.Yuhyung = vr.Yuhyung
            vital.Jinchal = vr.Jinchal
            vital.Ymd = vr.Ymd
            ' Stored rows keep their own date, new rows take the form's date, but the time is
            ' always overwritten with the time passed in.
            If vital.Auto = 0 Then vital.Ymd = Ymd
            vital.Time = vsTime
            ' The chart number is passed to wjBirthSeek together with vital.Sex; the returned
            ' birth date is not used in this version, and the age comes from the Tag instead.
            wjBirthSeek(vital.Chart,
                        vital.Sex)

            vital.Nai = vr.Nai

        End With

        Return vital

    End Function

    ''' <summary>
    ''' Same mapping as vsReadFromSpread, but read from a SuperGrid row; identity fields come from
    ''' cells instead of a Tag, and the grid's column is "Total Fluids" with a space.
    ''' </summary>
    Private Function vsReadFromSpread_Grid(Row As DevComponents.DotNetBar.SuperGrid.GridRow, Ymd As String, Nurse As String, vsTime As String) As ComPublic.frmVital.vitalSignRecord
        Dim vital As New ComPublic.frmVital.vitalSignRecord
        Dim Birth As String = ""
        With Row

            vital.bsCode = .Cells("BSCODE").Value
            vital.Chart = Trim(.Cells("CHART").Value)
            vital.Suname = Trim(.Cells("수진자명").Value)
            '수정-비수정 자료......
            vital.Nurse = Trim(.Cells("간호사").Value)
            If Trim(vital.Nurse) = "" Then vital.Nurse = Nurse
            vital.Hulap2 = .Cells("혈압(고)").Value
            vital.Hulap1 = .Cells("혈압(저)").Value
            vital.Maekbak = .Cells("맥박").Value
            vital.Hohup = .Cells("호흡").Value
            vital.Cheon = .Cells("체온").Value

            vital.Weight = .Cells("체중").Value
            vital.Height = .Cells("신장").Value
            vital.Bmi = .Cells("BMI").Value
            If Trim(vital.Bmi) = "" And Trim(vital.Weight) <> "" And Trim(vital.Height) <> "" Then
                vital.Bmi = bmiCalculate(vital.Weight, vital.Height)
            End If

            vital.Glucose = .Cells("BST").Value
            vital.SPO2 = .Cells("SPO2").Value
            vital.inTake = .Cells("InTake").Value
            vital.Urine = .Cells("Urine").Value
            vital.Stools = .Cells("Stools").Value
            vital.Fluids = .Cells("Total Fluids").Value


            vital.Blood = .Cells("Blood").Value
            vital.Aspiration = .Cells("Aspiration").Value
            vital.Drainage = .Cells("Drainage").Value
            vital.Vomitus = .Cells("Vomitus").Value


            vital.USERNAME = .Cells("USER").Value
            If Trim(vital.USERNAME) = "" Then vital.USERNAME = mUsrR.ID

            vital.Auto = 0
            ' A non-numeric or empty AUTO cell leaves Auto at 0, so the row is treated as new.
            If IsNumeric(.Cells("AUTO").Value) = True Then vital.Auto = CDec(.Cells("AUTO").Value)
            vital.inDate = Trim(.Cells("입력일시").Value)

            vital.FIbymd = .Cells("FIBYMD").Value '입원일자
            vital.Ibymd = .Cells("입원일자").Value '입원일자
            vital.Saup = Trim(.Cells("사").Value) '병원사업자
            vital.Yuhyung = Trim(.Cells("YUHYUNG").Value)
            vital.Jinchal = Trim(.Cells("JINCHAL").Value)
            vital.Ymd = .Cells("일자").Value
            If vital.Auto = 0 Then vital.Ymd = Ymd
            vital.Time = vsTime
            Birth = wjBirthSeek(vital.Chart,
                              vital.Sex)

            ' Val reads only the leading number from the first three characters of AgeCalculate's
            ' result and gives 0 if none is there.
            vital.Nai = Val(Mid(cspModCommon.modCommon.AgeCalculate(vital.Ymd, Birth), 1, 3))

        End With

        Return vital

    End Function

    ''' <summary>
    ''' Moves selection after a cell is entered: columns 7 to 23 advance one column, column 13 jumps
    ''' to 15, passing over 14, and column 24 wraps to the "혈압(고)" cell of the next visible row. For
    ''' example, finishing column 23 selects 24, then finishing 24 goes down a row. Other columns do
    ''' nothing.
    ''' </summary>
    Private Sub NexttoCell(Cell As DevComponents.DotNetBar.SuperGrid.GridCell)

        With Cell.GridRow

            If Cell.ColumnIndex >= 7 And Cell.ColumnIndex < 24 Then
                Select Case Cell.ColumnIndex
                    Case 13
                        .Cells(Cell.ColumnIndex + 2).IsSelected = True '입력된 Cell 선택,
                        .Cells(Cell.ColumnIndex + 2).SetActive(True) '입력된 Cell 선택,
                    Case Else
                        .Cells(Cell.ColumnIndex + 1).IsSelected = True '입력된 Cell 선택,
                        .Cells(Cell.ColumnIndex + 1).SetActive(True) '입력된 Cell 선택,
                End Select
            ElseIf Cell.ColumnIndex = 24 Then
                '다음줄 처음으로......
                Dim NextRow As DevComponents.DotNetBar.SuperGrid.GridRow = .NextVisibleRow
                ' On the last visible row there is no next row, so the selection stays where it
                ' is.
                If NextRow IsNot Nothing Then
                    NextRow.Cells("혈압(고)").IsSelected = True '입력된 Cell 선택,
                    NextRow.Cells("혈압(고)").SetActive(True) '입력된 Cell 선택,
                End If
            End If


        End With

    End Sub

    ''' <summary>
    ''' Returns True at the first value column in ValueColumnTags that holds non-blank text; a null
    ''' cell is treated like a blank one, and an empty tag list gives False.
    ''' </summary>
    Private Function spreadColDataExist(Row As Integer) As Boolean


        Dim fpSheet As FarPoint.Win.Spread.SheetView = sprList.Sheets("조회")

        For Each headerName As String In ValueColumnTags

            Dim AItemTake As Integer = fpSheet.Columns(headerName).Index

            If fpSheet.Cells(Row, AItemTake).Value Is Nothing = False Then
                If fpSheet.Cells(Row, AItemTake).Value.ToString.Trim <> "" Then

                    Return True
                End If
            End If


        Next

        Return False

    End Function


    '초기설정.......
    Public Sub Environment_Setting()
        ' CalYmd is expected as an 8-digit yyyyMMdd number, which the "0000-00-00" format turns
        ' into yyyy-MM-dd; when it is empty the form opens on today.
        If CalYmd <> "" Then
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Value = Format(Date.Now, "yyyy-MM-dd")
        End If

        dtpTime.Text = Format(Date.Now, "HH : mm")

        MCombox_Doctor(com_jinchal, Format(dt_sYmd.Value, "yyyyMMdd"), True, False, True)
        MCombox_Bsbase(com_bydong)
        MCombox_Group(com_group)

        ' Users in part "11" are pinned to their own ward and to themselves as nurse; each combo
        ' is locked only when the preset value was found, and the ward stays editable when the
        ' user's code is "00".
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(com_bydong.Text) <> "" And Trim(mUsrR.Jinchal) <> "00" Then
                com_bydong.Enabled = False
            End If

            com_Nurse.SelectedValue = mUsrR.ID
            If Trim(com_Nurse.Text) <> "" Then
                com_Nurse.Enabled = False
            End If
        Else
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If

        ' The sub-ward list depends on the ward chosen just above, so it must be filled after the
        ' ward selection.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        ' Sets the nurse combo's text to the user's name for every user, after the part "11"
        ' selection above.
        com_Nurse.Text = mUsrR.Name

        With sprList.Sheets("조회")
            .Columns("C").Visible = False
        End With


    End Sub

    '화면 Load.....
    Private Sub frmBatchVitalSign_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The search runs before FormLoad is set, so FormLoad becomes True only after the first
        ' load of data.
        Me.DesktopLocation = New Point(0, 0)

        Call cspModComSpread.modComSpread.SpreadSetCursor(Me)

        Environment_Setting()

        mSearch()

        FormLoad = True

    End Sub

    ''' <summary>
    ''' All three sort options reload the list with the same search.
    ''' </summary>
    Private Sub rb_sort1_Click(sender As Object, e As EventArgs) Handles rb_sort3.Click, rb_sort1.Click, rb_sort2.Click

        mSearch()

    End Sub

    ''' <summary>
    ''' Refills the past-time list each time it opens, with a blank first entry meaning "new batch",
    ''' followed by the distinct stored times for the chosen date in ascending order.
    ''' </summary>
    Private Sub com_hTime_DropDown(sender As Object, e As EventArgs) Handles com_hTime.DropDown
        Dim sYmd As String = Format(dt_sYmd.Value, "yyyyMMdd")

        Dim Dt As DataTable
        Dim qry As String
        Dim Bscode As String = ""
        Dim l_ServerCode = ""
        com_hTime.Items.Clear()
        com_hTime.Items.Add("")
        ' "00" means all sub-wards, so the ward codes come from stationSeek; otherwise the single
        ' selected sub-ward code is used.
        If com_bydong2.SelectedValue = "00" Then '전체 선택된 경우......
            If Trim(mUsrR.Bu) = "11" Then
                l_ServerCode = Mid(mUsrR.Jinchal, 2, 1)
                Bscode = stationSeek(mUsrR.Jinchal)
            Else
                If Trim(l_ServerCode) <> "" Then
                    Bscode = stationSeek(l_ServerCode)
                End If
            End If
        Else
            Bscode = com_bydong2.SelectedValue
        End If

        qry = ""
        qry = qry & vbLf & "SELECT DISTINCT vs_time AS batchtime"
        qry = qry & vbLf & "FROM vs "
        qry = qry & vbLf & "WHERE vs_ymd = '" & sYmd & "' "
        ' Bscode is placed inside IN ( ) as is, so it must already be a ready list of values; when
        ' it is empty the query has no ward filter.
        If Trim(Bscode) <> "" Then
            qry = qry & vbLf & "  AND LEFT(vs_bscode, 3) IN ( " & Bscode & " ) "
        End If
        ' Only measurement rows (vs_etc1 "1") that are not marked vs_dc "1" are offered.
        qry = qry & vbLf & "  AND vs_etc1 = '1' " '측정......
        qry = qry & vbLf & "   AND vs_dc <> '1' "
        qry = qry & vbLf & "ORDER BY vs_time ASC "

        Dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, qry, cspModCommon.modCommon.WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            For Each row As DataRow In Dt.Rows
                com_hTime.Items.Add(cspModCommon.modCommon.Ttrim(row("batchTime")))
            Next
        End If
        Dt = Nothing

    End Sub

    '조회.....
    Private Sub btn_mSearch_Click(sender As System.Object, e As System.EventArgs) Handles btn_mSearch.Click

        Dim existData As Boolean = False
        With sprList.Sheets("조회")

            For i As Integer = 0 To .RowCount - 1

                If spreadColDataExist(i) = True Then
                    existData = True
                    Exit For
                End If

            Next

        End With

        ' When working on a new batch (no past time chosen) with values already typed, the user is
        ' offered a save before the sheet is searched again; answering No goes on to the search
        ' without saving.
        If com_hTime.Text = "" And existData = True Then
            If cspModCommon.modCommon.Msg(" 입력된 Vital Sign기록이 존재합니다!!" & vbCrLf & " Vital Sign을 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                vsSave()
            End If
        End If

        mSearch()

    End Sub

    '확정.......
    Private Sub btn_mSave_Click(sender As System.Object, e As System.EventArgs) Handles btn_mSave.Click

        ' mSave(False) runs inside modCommon.Transaction on the shared connection.
        cspModCommon.modCommon.Transaction(cspModCommon.modCommon.myCon, New Func(Of Boolean)(Function() Me.mSave(False)))

    End Sub

    Private Sub mDeleteClick()

        ' GetLastNonEmptyRow returns -1 when the sheet holds no data, which stops the delete here.
        If sprList.Sheets("조회").GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) >= 0 Then
        Else
            cspModCommon.modCommon.Msg("삭제할 자료가 없습니다. ", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' Deletion needs the aDelete right, a selected ward and a selected past time; each missing
        ' one shows a message and stops before any change.
        If Trim(mUsrR.aDelete) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name & _
                            "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!",
                            MessageBoxButtons.OK, 1, "")

            Exit Sub

        End If

        If Trim(com_bydong.Text) = "" Then
            cspModCommon.modCommon.Msg("병동을 선택하시고, 삭제하여 주십시요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(com_hTime.Text) = "" Then
            cspModCommon.modCommon.Msg("과거력을 선택하시고, 삭제하여 주십시요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If cspModCommon.modCommon.Msg(dt_sYmd.Value & "  " & com_hTime.Text & "  " & com_bydong.Text & "  Vital Sign을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        ' After vsDelete the form is cleared with mCancel and the list is searched again so the
        ' removed rows disappear.
        vsDelete()
        mCancel(False)

        mSearch()
    End Sub

    '삭제....
    Private Sub btn_mDelete_Click(sender As System.Object, e As System.EventArgs) Handles btn_mDelete.Click

        ' The whole delete, including its prompts, runs inside modCommon.Transaction.
        cspModCommon.modCommon.Transaction(cspModCommon.modCommon.myCon, New Action(AddressOf Me.mDeleteClick))

    End Sub

    '취소......
    Private Sub btn_mCancel_Click(sender As System.Object, e As System.EventArgs) Handles btn_mCancel.Click

        ' Clearing the past-time selection first means the next search starts a new batch.
        com_hTime.Text = ""

        mCancel(False)

        mSearch()

    End Sub

End Class
