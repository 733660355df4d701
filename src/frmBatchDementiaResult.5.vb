' Turns rows of the spr_Result grid into dementia test records and writes them to the
' dementiaresultlist table. spreadToType reads one row into a dementiaResultListRecord and returns
' True only when the row is new or differs from its original values; a row with no scores instead
' gets its stored record marked as discontinued. dementiaSave updates a stored record by drl_auto,
' or inserts one when Auto is 0. Event handlers reload the list, refill the second ward combo, or
' open a column search, and skip work while OpenFlag is set.
Imports cspModCommon.modCommon

Partial Public Class frmBatchDementiaResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Holds one result row; the fields starting with o keep the values from the grid columns
    ''' ending in "." and are compared against the edited values to detect changes.
    ''' </summary>
    Private Structure dementiaResultListRecord
        Public Auto As Double
        Public itAuto As Double
        Public jrAuto As Double
        Public Check As String
        Public Saup As String
        Public Weibgu As String
        Public Chart As String
        Public Ibymd As String
        Public Symd As String
        Public Eymd As String
        Public Suname As String
        Public Sex As String
        Public Age As String
        Public bsCode As String
        Public MMSE As String
        Public CDR As String
        Public GDS As String
        Public Nurse As String
        Public Dc As String
        Public inDate As String
        Public Update As String
        Public dcDate As String
        Public inUser As String
        Public upUser As String
        Public dcUser As String
        Public inSign As String
        Public upSign As String
        Public dcSign As String
        Public inCert As String
        Public upCert As String
        Public dcCert As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Teymd As String
        Public oMMSE As String
        Public oCDR As String
        Public oGDS As String
        Public oSymd As String
        Public oEymd As String
        Public oNurse As String
    End Structure
    ''' <summary>
    ''' Escapes a value for use inside a quoted SQL literal, treating Nothing as an empty string;
    ''' numeric Auto values are concatenated unquoted elsewhere.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function
    ''' <summary>
    ''' Returns False for rows that must not be saved: no chart number, missing end date, no scores,
    ''' or an existing record with no edits.
    ''' </summary>
    Private Function spreadToType(Row As Integer, ByRef drlR As dementiaResultListRecord) As Boolean
        Dim mySql As String
        With spr_Result.Sheets(0)
            drlR.Chart = Trim(.Cells(Row, .Columns("차트번호").Index).Value)
            ' A blank chart number ends the read early, so the rest of the record is left as
            ' passed in.
            If Trim(drlR.Chart) = "" Then Return False
            drlR.Suname = Trim(.Cells(Row, .Columns("수진자명").Index).Value)
            drlR.Sex = Trim(.Cells(Row, .Columns("성").Index).Value)
            drlR.Age = Trim(.Cells(Row, .Columns("나이").Index).Value)
            drlR.Ibymd = Mtrim(.Cells(Row, .Columns("입원일자").Index).Value)
            drlR.Symd = Mtrim(.Cells(Row, .Columns("검사일자").Index).Value)
            drlR.Nurse = Trim(.Cells(Row, .Columns("담당자").Index).Value)
            ' A blank nurse defaults to the current user's name, while a blank USER cell below
            ' defaults to the current user's ID.
            If Trim(drlR.Nurse) = "" Then drlR.Nurse = _currentUser.Name
            drlR.MMSE = Trim(.Cells(Row, .Columns("MMSE").Index).Value)
            drlR.CDR = Trim(.Cells(Row, .Columns("CDR").Index).Value)
            drlR.GDS = Trim(.Cells(Row, .Columns("GDS").Index).Value)
            ' Uses the cell's displayed Text with dashes removed rather than its Value, so the
            ' stored date has no separators.
            drlR.Eymd = Replace(.Cells(Row, .Columns("종료일자").Index).Text, "-", "")
            If Trim(drlR.Eymd) = "" Then
                ' Row is zero-based, so Row + 1 gives the line number as the user counts it.
                Msg(CStr(Row + 1) & "번째 줄 " & drlR.Suname & " 환자분의 치매검사 종료일자가 누락되었습니다. 확인하세요", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            drlR.inUser = Trim(.Cells(Row, .Columns("USER").Index).Value)
            If Trim(drlR.inUser) = "" Then drlR.inUser = _currentUser.ID
            drlR.Auto = 0
            ' A non-numeric or empty Auto cell leaves Auto at 0, which dementiaSave treats as a
            ' new record.
            If IsNumeric(.Cells(Row, .Columns("Auto").Index).Value) Then drlR.Auto = CDec(.Cells(Row, .Columns("Auto").Index).Value)
            drlR.oMMSE = Trim(.Cells(Row, .Columns("MMSE.").Index).Value)
            drlR.oCDR = Trim(.Cells(Row, .Columns("CDR.").Index).Value)
            drlR.oGDS = Trim(.Cells(Row, .Columns("GDS.").Index).Value)
            drlR.oSymd = Replace(.Cells(Row, .Columns("시작일자.").Index).Text, "-", "")
            drlR.oEymd = Replace(.Cells(Row, .Columns("종료일자.").Index).Text, "-", "")
            drlR.oNurse = Trim(.Cells(Row, .Columns("USER.").Index).Value)
            drlR.Saup = Trim(.Cells(Row, .Columns("사업자").Index).Value)
            drlR.itAuto = 0
            If IsNumeric(.Cells(Row, .Columns("itAuto").Index).Value) Then drlR.itAuto = CDec(.Cells(Row, .Columns("itAuto").Index).Value)
            drlR.jrAuto = 0
            If IsNumeric(.Cells(Row, .Columns("jrAuto").Index).Value) Then drlR.jrAuto = CDec(.Cells(Row, .Columns("jrAuto").Index).Value)
            ' Only the text "입원" maps to "1"; any other value, blank included, maps to "2".
            drlR.Weibgu = IIf(Trim(.Cells(Row, .Columns("외/입").Index).Value) = "입원", "1", "2")
            ' The room code comes from the cell's Tag, not its shown value.
            drlR.bsCode = Trim(.Cells(Row, .Columns("병실").Index).Tag)
            ' Val returns 0 for blank or non-numeric text, so MMSE "0" with CDR and GDS blank
            ' fails the first test but passes the second and counts as having no scores.
            If (Trim(drlR.MMSE) = "" And Trim(drlR.CDR) = "" And Trim(drlR.GDS) = "") Or (Val(drlR.MMSE) = 0 And Val(drlR.CDR) = 0 And Val(drlR.GDS) = 0) Then
                ' Only a stored record (Auto not 0) is marked drl_dc = '1' with the current user
                ' and time; a new row without scores is simply skipped.
                If drlR.Auto <> 0 Then
                    mySql = ""
                    mySql = mySql & vbLf & "UPDATE dementiaresultlist SET "
                    mySql = mySql & vbLf & "       drl_dc = '1', "
                    mySql = mySql & vbLf & "       drl_dcuser = '" & SqlText(_currentUser.ID) & "', "
                    mySql = mySql & vbLf & "       drl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
                    mySql = mySql & vbLf & "WHERE drl_auto = " & drlR.Auto & " "
                    Call My_EXECUTE(myCon, mySql, WSREC.DBDir)
                End If
                Return False
            End If
        End With
        ' A stored record whose dates, nurse and scores match the originals, ignoring case, is not
        ' saved again; other fields such as Ibymd or Saup are not compared.
        If drlR.Auto <> 0 Then
            If (UCase(drlR.Symd) = UCase(drlR.oSymd) And UCase(drlR.Eymd) = UCase(drlR.oEymd) And UCase(drlR.Nurse) = UCase(drlR.oNurse) And UCase(drlR.MMSE) = UCase(drlR.oMMSE) And UCase(drlR.CDR) = UCase(drlR.oCDR) And UCase(drlR.GDS) = UCase(drlR.oGDS)) Then Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Always returns True, because the result of My_EXECUTE is not checked.
    ''' </summary>
    Private Function dementiaSave(drlR As dementiaResultListRecord) As Boolean
        Dim mySql As String
        ' An existing record gets only its scores, dates and nurse changed, along with the update
        ' user and a yyyymmddhhmmss timestamp.
        If drlR.Auto <> 0 Then
            mySql = ""
            mySql = mySql & vbLf & "UPDATE dementiaresultlist SET "
            mySql = mySql & vbLf & " drl_mmse = '" & SqlText(drlR.MMSE) & "', "
            mySql = mySql & vbLf & " drl_cdr = '" & SqlText(drlR.CDR) & "', "
            mySql = mySql & vbLf & " drl_gds = '" & SqlText(drlR.GDS) & "', "
            mySql = mySql & vbLf & " drl_symd = '" & SqlText(drlR.Symd) & "', "
            mySql = mySql & vbLf & " drl_eymd = '" & SqlText(drlR.Eymd) & "', "
            mySql = mySql & vbLf & " drl_nurse = '" & SqlText(drlR.Nurse) & "', "
            mySql = mySql & vbLf & " drl_upuser = '" & SqlText(_currentUser.ID) & "', "
            mySql = mySql & vbLf & " drl_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') "
            mySql = mySql & vbLf & " WHERE drl_auto = " & drlR.Auto & " "
            Call My_EXECUTE(myCon, mySql, WSREC.DBDir)
        Else
            mySql = ""
            ' The column list and VALUES list must stay in the same order, 36 entries each.
            mySql = mySql & vbLf & "REPLACE INTO dementiaresultlist "
            mySql = mySql & vbLf & " ( drl_auto, drl_itauto, drl_jrauto, drl_check, drl_saup, drl_weibgu, drl_chart, drl_ibymd, drl_symd, drl_eymd, drl_suname, drl_sex, drl_age, drl_bscode, drl_mmse, "
            mySql = mySql & vbLf & " drl_cdr, drl_gds, drl_nurse, drl_dc, drl_indate, drl_update, drl_dcdate, drl_inuser, drl_upuser, drl_dcuser, drl_insign, drl_upsign, drl_dcsign, drl_incert, "
            mySql = mySql & vbLf & " drl_upcert, drl_dccert, drl_etc1, drl_etc2, drl_etc3, drl_etc4, drl_etc5 ) "
            mySql = mySql & vbLf & " VALUES ( "
            ' Auto is 0 on this path, so drl_auto is written as 0.
            mySql = mySql & vbLf & " " & drlR.Auto & ", " & drlR.itAuto & ", " & drlR.jrAuto & ", '" & SqlText(drlR.Check) & "', '" & SqlText(drlR.Saup) & "', '" & SqlText(drlR.Weibgu) & "', '" & SqlText(drlR.Chart) & "', '" & SqlText(drlR.Ibymd) & "', '" & SqlText(drlR.Symd) & "', "
            ' The trailing '0' is drl_dc, so new records start not discontinued.
            mySql = mySql & vbLf & " '" & SqlText(drlR.Eymd) & "', '" & SqlText(drlR.Suname) & "', '" & SqlText(drlR.Sex) & "', '" & SqlText(drlR.Age) & "', '" & SqlText(drlR.bsCode) & "', '" & SqlText(drlR.MMSE) & "', '" & SqlText(drlR.CDR) & "', '" & SqlText(drlR.GDS) & "', '" & SqlText(drlR.Nurse) & "', '0', "
            ' drl_indate gets the current timestamp, update and discontinue fields stay blank, and
            ' the three sign columns are NULL.
            mySql = mySql & vbLf & " DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(drlR.inUser) & "', '', '', NULL, NULL, NULL, '" & SqlText(drlR.inCert) & "', '', '', '', '', '', '', '' ) "
            Call My_EXECUTE(myCon, mySql, WSREC.DBDir)
        End If
        Return True
    End Function
    Private Sub rb_Weibgu1_CheckedChanged(sender As Object, e As EventArgs) Handles rb_Weibgu1.CheckedChanged
        ' OpenFlag suppresses reloading while the form is still setting up its controls.
        If OpenFlag Then Exit Sub
        ListLoad()
    End Sub
    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If OpenFlag Then Exit Sub
        ' Refills com_bydong2 with the entries for the ward chosen in com_bydong.
        MCombox_Bsbase_sub(com_bydong2, CStr(com_bydong.SelectedValue))
    End Sub
    Private Sub spr_Result_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Result.CellClick
        ' Only a right click on a column header opens the search, using that header's text as the
        ' caption.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.ColumnHeader Then
            SprSearchShow(spr_Result, 0, e.Column, spr_Result.Sheets(0).ColumnHeader.Cells(0, e.Column).Text)
        End If
    End Sub
    ''' <summary>
    ''' Copies only the identity, date, score, user and certificate fields from the DataRow; every
    ''' other field of Record keeps its current value.
    ''' </summary>
    Private Sub CopyRecordFromRow(ByRef Record As dementiaResultListRecord, dR As DataRow)
        Dim readRecord As dementiaResultListRecord = drlReadFromRS(dR)
        Record.Auto = readRecord.Auto
        Record.Check = readRecord.Check
        Record.Symd = readRecord.Symd
        Record.Eymd = readRecord.Eymd
        Record.MMSE = readRecord.MMSE
        Record.CDR = readRecord.CDR
        Record.GDS = readRecord.GDS
        Record.Nurse = readRecord.Nurse
        Record.inUser = readRecord.inUser
        Record.upUser = readRecord.upUser
        Record.inDate = readRecord.inDate
        Record.Update = readRecord.Update
        Record.inCert = readRecord.inCert
        Record.upCert = readRecord.upCert
    End Sub
End Class
