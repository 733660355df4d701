' Lets ward staff review, save and print the acting (administration) checks for prescriptions in
' the sprActing grid. Each prescription line has six time slots, and each slot has a check column,
' a nurse column and a time column. The check boxes and the nurse/all-time options decide which
' slot columns are shown. ActingSave reads every tagged row and writes its md record, its jy row
' and, optionally, its ji row. It groups rows by prescription so that JrActingSave and the
' certification log run once per prescription. Printing and the dialysis-order guard on the grid's
' cell buttons also work on this same sheet.
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports cspModCommon.clsPA
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient
Imports ComPublic
Imports cspModComSpread.modComSpread

Partial Public Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm


    Private Sub chkNurseShow_CheckedChanged(sender As Object, e As EventArgs) Handles chkNurseShow.CheckedChanged
        ' FormLoadChk keeps the column layout from being rebuilt while the form is still loading.
        If FormLoadChk = False Then Exit Sub
        ActingColumnSet
    End Sub


    Private Sub chkAllTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllTime.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ActingColumnSet
    End Sub


    ''' <summary>
    ''' Shows or hides all three columns of every slot, T, Nurse and Time, for slots 1 through 6.
    ''' </summary>
    Private Sub ActColumnVisible(bool As Boolean)

        With sprActing.Sheets(0)
            For lp = 1 To 6
                .Columns("T" & lp).Visible = bool
                .Columns("Nurse" & lp).Visible = bool
                .Columns("Time" & lp).Visible = bool
            Next
        End With
    End Sub

    ''' <summary>
    ''' Hides every slot and then shows slots 1 through mCnt. Unless chkAllTime is checked, mCnt is
    ''' cut down to the highest slot that holds a time in any row. For example, if only Time1 and
    ''' Time3 hold values, slots 6, 5 and 4 are found empty, so mCnt becomes 3 and the empty slot 2
    ''' is still shown. If no row holds a time, mCnt reaches 0 and every slot stays hidden.
    ''' </summary>
    Private Sub ActingColumnSet()

        With sprActing.Sheets(0)
            Call ActColumnVisible(False)
            Dim mCnt As Integer = 6


            If chkAllTime.Checked = False Then
                ' Scans from the last slot down and stops at the first slot that has a time, so
                ' trailing empty slots are dropped and gaps between slots are kept.
                For t = 6 To 1 Step -1
                    Dim Isfind As Boolean = False

                    For r = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        If Trim(.Cells(r, .Columns("Time" & t).Index).Value) <> "" Then
                            Isfind = True : Exit For
                        End If
                    Next
                    If Isfind Then Exit For

                    mCnt = mCnt - 1
                Next
            End If

            For lp As Integer = 1 To mCnt
                .Columns("T" & lp).Visible = True
                .Columns("Time" & lp).Visible = True
                ' Nurse columns are shown only for the visible slots, and only when chkNurseShow
                ' is checked.
                If chkNurseShow.Checked Then
                    .Columns("Nurse" & lp).Visible = True
                End If
            Next

        End With
    End Sub

    ''' <summary>
    ''' Builds a check-box cell type that uses one image for each state's normal, pressed and
    ''' disabled look, so a cell looks the same whether or not it is enabled.
    ''' </summary>
    Private Function Make_SpreadChkCellType(Optional ThreeState As Boolean = False, Optional ByVal TrueImage As Image = Nothing,
                                       Optional ByVal FalseImage As Image = Nothing, Optional ByVal Indeterminate As Image = Nothing) As CheckBoxCellType

        Make_SpreadChkCellType = New CheckBoxCellType
        With Make_SpreadChkCellType
            .FocusRectangle = CType(2, FarPoint.Win.FocusRectangle)
            .ThreeState = ThreeState
            With .Picture
                .True = TrueImage
                .TruePressed = TrueImage
                .TrueDisabled = TrueImage
                .False = FalseImage
                .FalsePressed = FalseImage
                .FalseDisabled = FalseImage
                .Indeterminate = Indeterminate
                .IndeterminatePressed = Indeterminate
                .IndeterminateDisabled = Indeterminate
            End With
        End With
    End Function

    ''' <summary>
    ''' Enables or disables the three action buttons, resets the progress bar, and shows the bar
    ''' only while the buttons are disabled.
    ''' </summary>
    Private Sub ButtonEnabled(bool As Boolean)
        btnSearch.Enabled = bool
        btnSave.Enabled = bool
        btnPrint.Enabled = bool
        Bar.Text = ""
        Bar.Value = 0
        Bar.Visible = Not bool
    End Sub


    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub


    ''' <summary>
    ''' Needs the insert permission flag "1" and a passing clsCert.Permission check, and then asks
    ''' the user to confirm. It returns without saving if the sheet has no rows.
    ''' </summary>
    Private Sub ActingSave()

        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        If clsCert.Permission(mUsrR) = False Then Exit Sub
        If Msg("병동별 Acting 처리내역을 저장하시겠습니까?", MessageBoxButtons.YesNo) = vbNo Then Exit Sub

        ' Setup204 is compared after UCase, so "y" or "Y" turns on the ji-table mirroring further
        ' down.
        Dim rTimeProcess As Integer = IIf(UCase(WSREC.Setup204) = "Y", 1, 0)
        Dim logKind As SaveLogKind = 10

        With sprActing.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            Dim SaveTime As String = Format(DateTime.Now, "yyyyMMddHHmmss")
            Dim mOldJ As jrRecord = Nothing

            ' Hanbang picks both the data folder (MisDir or JinryoDir, with Saup appended) and the
            ' md database name ("hmd" or "md").
            Dim mPath As String = IIf(Hanbang, WSREC.MisDir, WSREC.JinryoDir) & Saup

            Dim DBNAME As String = If(Hanbang, "hmd", "md")


            Call Panel_Show(Me, pnlSave, "데이터를 저장중 입니다.")

            Dim mAutos As New List(Of String)()                        '변경된 내역이 있을때 처방전순번값 담는 변수
            Dim mRows As New List(Of Integer)                          '깜빡임 표시할 행번호 담는 변수
            Dim qyRow As Integer

            ' Only rows whose 코드, 명칭 and 일투 cells carry jrRecord, jyRecord and ittRecord tags are
            ' saved, and all other rows are skipped.
            For qyRow = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                    If TypeOf (.Cells(qyRow, .Columns("코드").Index).Tag) Is jrRecord AndAlso
                    TypeOf (.Cells(qyRow, .Columns("명칭").Index).Tag) Is jyRecord AndAlso
                    TypeOf (.Cells(qyRow, .Columns("일투").Index).Tag) Is ittRecord Then

                        Dim mCurJ As jrRecord = .Cells(qyRow, .Columns("코드").Index).Tag
                        Dim mCurJY As jyRecord = .Cells(qyRow, .Columns("명칭").Index).Tag
                        Dim mCurIltu As ittRecord = .Cells(qyRow, .Columns("일투").Index).Tag
                        Dim mCurMD As New clsPA.mdRecord(True)
                        Dim ActTimeData As Boolean
                        Dim IsActing  As Boolean

                        Panel_Loading(pnlSave, mCurJ.Suname & "(" & mCurJ.Chart & ")님" & vbCrLf & "데이터를 저장중 입니다.")

                        ' Rows of one prescription are grouped by jrRecord.Auto. When Auto changes
                        ' from a nonzero value, the previous prescription is closed with
                        ' JrActingSave, and a certification request is logged if its rows changed.
                        ' The batch lists and logKind are then reset. This only groups correctly
                        ' when a prescription's rows are next to each other on the sheet.
                        If mOldJ.Auto <> 0 AndAlso mOldJ.Auto <> mCurJ.Auto Then
                            Call clsPA.JrActingSave(Hanbang, mPath, mOldJ.Auto, mOldJ.Chart, mOldJ.Ymd)

                            IF  frmPrescriptions.IsActingChanged(sprActing.Sheets(0), mRows) then
                                Call clsCert.RequestE(mUsrR, logKind, RequestKind.Acting, New Cert.RequestKey(mOldJ.Chart, mOldJ.Ymd) With {.autoList = mAutos})
                            End If
                            mRows.Clear() : mAutos.Clear() : logKind = 10
                        End If
                        mRows.Add(qyRow) : mAutos.Add(mCurJY.Auto)

                        mOldJ = mCurJ


                        mCurMD.Saup = mCurj.Saup
                        mCurMD.Chart = mCurj.Chart
                        mCurMD.IbYmd = mCurIltu.FIbymd
                        mCurMD.Ymd = mCurj.Ymd
                        ' Dup, Auto and the user come from the mdDup, mdAuto and mdUser columns of
                        ' the row, and the other fields come from the three tag records.
                        mCurMD.Dup = Val(.Cells(qyRow, .Columns("mdDup").Index).Value)
                        mCurMD.Teymd = mCurIltu.Teymd
                        mCurMD.Yuhyung = mCurJY.Yuhyung
                        mCurMD.bsCode = mCurIltu.Bscode
                        mCurMD.Jinchal = mCurJY.Jinchal
                        mCurMD.Suname = mCurJ.Suname
                        mCurMD.ilto = Val(.Cells(qyRow, .Columns("일투").Index).Value)
                        mCurMD.Haesu = Val(.Cells(qyRow, .Columns("D").Index).Value)
                        mCurMD.hCode = mCurJY.hCode
                        mCurMD.mCode = mCurJY.mCode

                        mCurMD.Yongbup = mCurJY.Yongbup
                        mCurMD.YongbupName = Trim(.Cells(qyRow, .Columns("용법").Index).Value)
                        mCurMD.Chamgo = GetStr(Trim(.Cells(qyRow, .Columns("참고사항").Index).Value))
                        mCurMD.ysCode = Trim(.Cells(qyRow, .Columns("코드").Index).Value)
                        mCurMD.Username = Trim(.Cells(qyRow, .Columns("mdUser").Index).Value)

                        mCurMD.jyAuto = mCurJY.Auto

                        mCurMD.Etc1 = Trim(.Cells(qyRow, .Columns("명칭").Index).Value)


                        mCurMD.Auto = Val(.Cells(qyRow, .Columns("mdAuto").Index).Value)

                        Dim mTotalHaesu As Integer = mCurJY.bIlto

                        ActTimeData = True
                        IsActing  = False
                        Dim Actingtime(6) As TimeStampRecord

                        For actT As Integer = 1 To 6
                            ' The check value 1 maps to "1", 2 maps to "2", and any other value,
                            ' empty included, maps to "0".
                            Select Case .Cells(qyRow, .Columns("T" & actT).Index).Value
                                Case 1
                                    mCurMD.Chk(actT) = "1"
                                Case 2
                                    mCurMD.Chk(actT) = "2"
                                Case Else
                                    mCurMD.Chk(actT) = "0"
                            End Select

                            mCurMD.User(actT) = Trim(.Cells(qyRow, .Columns("Nurse" & actT).Index).Value)
                            ' Colons are removed from the displayed time, so "09:30" is stored as
                            ' "0930".
                            mCurMD.Time(actT) = Trim(Replace(.Cells(qyRow, .Columns("Time" & actT).Index).Text, ":", ""))

                            ' A slot with no time never counts as checked, whatever its check cell
                            ' shows.
                            If Trim(mCurMD.Time(actT)) = "" Then mCurMD.Chk(actT) = 0


                            ' This is a string comparison, so "1" and "2" pass and "0" fails. A
                            ' checked slot with no nurse takes the current user's name, and an
                            ' unchecked slot has its nurse cleared.
                            If Trim(mCurMD.Chk(actT)) >= "1" Then
                                If Trim(mCurMD.User(actT)) = "" Then mCurMD.User(actT) = mUsrR.Name

                            Else
                                mCurMD.User(actT) = ""
                            End If

                            ' Only slots with a time affect the totals. ActTimeData turns False
                            ' when a timed slot is not checked, and IsActing turns True when any
                            ' timed slot is checked. Only check value 1 adds to actingHaesu.
                            If Trim(mCurMD.Time(actT)) <> "" Then

                                If Val(mCurMD.Chk(actT)) >= 1 Then
                                    IsActing  = True
                                End If

                                If Val(mCurMD.Chk(actT)) < 1 Then
                                    ActTimeData = False
                                End If

                                If Val(mCurMD.Chk(actT)) = 1 Then
                                    mCurMD.actingHaesu += 1
                                End If


                            End If

                            ' actingHaesu is capped at Haesu, the D column. For example, with D =
                            ' 3 and four timed slots checked as 1, actingHaesu stops at 3.
                            If mCurMD.actingHaesu > mCurMD.Haesu Then
                                mCurMD.actingHaesu = mCurMD.Haesu
                            End If
                        Next

                        ' tActing is set to 1 when no timed slot is left unchecked, and to 2 when
                        ' some timed slots are checked but not all. For example, slot 1 at 0900
                        ' checked and slot 2 at 1300 unchecked gives 2.
                        If ActTimeData Then
                            mCurMD.tActing = 1

                        ElseIf IsActing  Then
                            mCurMD.tActing = 2

                        End If

                        ' The existing Jy12 and Jy13 stamps are kept. When the row counts as
                        ' acted, empty stamps are filled with the user ID and the current time.
                        ' When tActing is below 1, both stamps are cleared.
                        Dim mJyJy9 As String = mCurJY.Jy12
                        Dim mJyJy10 As String = mCurJY.Jy13

                        If mCurMD.tActing >= 1 Then
                            If Trim(mJyJy9) = "" Then mJyJy9 = mUsrR.ID
                            If Trim(mJyJy10) = "" Then mJyJy10 = Format(Now, "yyyyMMddHHmmss")
                        Else
                            mJyJy9 = "" : mJyJy10 = ""
                        End If


                        If Trim(mCurMD.Username) = "" Then mCurMD.Username = Trim(mUsrR.ID)

                        ' A row without an md Auto first tries to find an existing md record. If
                        ' none is found it is inserted, and otherwise it is updated. Any update in
                        ' a batch raises logKind to 20 for that batch's certification request.
                        If mCurMD.Auto = 0 Then mCurMD.Auto = clsPA.mdAutoSeek(mCurMD.Saup, mCurMD.Chart, mCurMD.Ymd, mCurMD.jyAuto, Hanbang)

                        If mCurMD.Auto = 0 Then
                            Call clsPA.InsertMd(DBNAME, mCurMD, Hanbang, mUsrR.ID, mUsrR.Name, False)
                        Else
                            logKind = 20

                            Call clsPA.UpdateMd(DBNAME, mCurMD, mUsrR.ID, False)
                        End If

                        ' The jy table name is "jy" followed by the first six characters of Ymd.
                        ' The row is found by jyAuto.
                        Call clsPA.UpdateJy("jy" & Strings.Left(mCurMD.Ymd, 6), mPath, mCurMD.actingHaesu, mCurMD.tActing, mJyJy9, mJyJy10, mCurMD.jyAuto, mCurMD.Ymd)


                        ' The same acting values are copied to the matching ji row only outside
                        ' Hanbang mode, only with Setup204 on, and only when the month's ji table
                        ' exists and JiAutoSeek finds a positive Auto.
                        If Not Hanbang And rTimeProcess > 0 Then
                            Dim jiDBName As String = "ji" & Strings.Left(mCurMD.Ymd, 6)
                            Dim jiAuto As Integer
                            Dim tmpErrText As String = ""

                            If TableExist(Nothing, Nothing, mPath, jiDBName) Then
                                jiAuto = clsPA.JiAutoSeek(mPath, jiDBName, mCurJ.Auto, mCurMD.Saup, mCurMD.Ymd, mCurMD.ysCode, mCurMD.jyAuto, tmpErrText)

                                If jiAuto > 0 Then
                                    Call clsPA.UpdateJy(jiDBName, mPath, mCurMD.actingHaesu, mCurMD.tActing, mJyJy9, mJyJy10, jiAuto, mCurMD.Ymd)
                                End If
                            End If
                        End If
                    End If

            Next


            ' Closes the last prescription group, which the in-loop check never reaches because no
            ' later Auto change follows it.
            Call clsPA.JrActingSave(Hanbang, mPath, mOldJ.Auto, mOldJ.Chart, mOldJ.Ymd)
            If frmPrescriptions.IsActingChanged(sprActing.Sheets(0), mRows) = True Then
                Call clsCert.RequestE(mUsrR, logKind, RequestKind.Acting, New Cert.RequestKey(mOldJ.Chart, mOldJ.Ymd) With {.autoList = mAutos})
            End If

            Call Panel_Hide(pnlSave)

            Call Msg("병동별 Acting 처리내역 저장을 완료하였습니다.!!")
            ' Reloads the list so the grid shows the saved state, including md Auto values of
            ' newly inserted rows.
            ListLoad()
        End With
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Runs the whole save through Transaction on myCon, so every write made by ActingSave goes
        ' through that one call.
        Call Transaction(myCon, AddressOf ActingSave)
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Printing needs the print permission flag "1".
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        Dim s1 As String
        Dim ymd1 As String = sFormat(sR.sYmd, "0000년 00월 00일")
        Dim ymd2 As String = sFormat(sR.eYmd, "0000년 00월 00일")

        If sR.GiganCheck Then
            s1 = ymd1 & "~" & ymd2
        Else
            s1 = ymd1
        End If

        Const mTitle As String = "병동별 Acting"
        Dim wardName As String = ""
        ' A positive Station value takes the ward name from the combo text, and any other value
        ' looks it up with StationNameSeek.
        If Val(sR.Station) > 0 Then
            wardName = Me.cmbWard.Text
        Else
            wardName = StationNameSeek(sR.Station)
        End If

        ' These strings use the Spread print-header codes: /c, /l and /r align text, /f sets the
        ' font, /p and /pc give the page number and page count, and /n starts a new line.
        Dim HeadTitle As String = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
        Dim HeadTitle2 As String = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"


        Dim Heada As String = HeadTitle & "/f1" & mTitle & "/n /n"
        Dim Headb As String = HeadTitle2 & "/f2" & "/l출력일자 : " & Format(DateTime.Now, "yyyy-MM-dd") & "/c기간 : " & s1 & "    사업자 : " & Saup & "    병동 : " & wardName & "    처리여부 : " & sR.ChkGubun & "/rPage: /p///pc /n"

        With sprActing.Sheets(0).PrintInfo

            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Orientation = PrintOrientation.Landscape
            .ShowRowHeader = PrintHeader.Show
            Dim srRules As New SmartPrintRulesCollection()
            ' Smart printing shrinks the sheet from 100% down to as little as 30%, in 1% steps, to
            ' fit one page across. The 1000-page height limit lets long lists run on.
            srRules.Add(New ScaleRule(CType(2, ResetOption), 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = srRules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            .UseSmartPrint = True

            .ShowGrid = True
            .ShowShadows = False

            .Header = Heada & Headb

            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 10
            .Margin.Bottom = 10

        End With
        Call sprActing.SafePrint(sprActing)
    End Sub


    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' chkType0 works as an "all types" box. With Subitem True, chkType0 is checked only when none
    ''' of chkType1 to chkType6 is checked. Otherwise, checking chkType0 clears all six type boxes,
    ''' and unchecking it leaves them as they are.
    ''' </summary>
    Private Sub ChkTypeEvent(Optional Subitem As Boolean = False)
        Dim chkArr As DevComponents.DotNetBar.Controls.CheckBoxX() = {Me.chkType1, Me.chkType2, Me.chkType3, Me.chkType4, Me.chkType5, Me.chkType6}

        If Subitem Then
            Dim result As Boolean = True
            For lp As Integer = 0 To UBound(chkArr)
                If chkArr(lp).Checked Then
                    result = False
                    Exit For
                End If
            Next

            Me.chkType0.Checked = result
            Exit Sub

        End If

        Dim ctvalue As Boolean = IIf(Me.chkType0.Checked, False, True)
        If ctvalue = False Then
            For lp As Integer = 0 To UBound(chkArr)
                chkArr(lp).Checked = ctvalue
            Next
        End If

    End Sub

    Private Sub chkType0_CheckedChanged(sender As Object, e As EventArgs) Handles chkType0.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ' The Focused test lets only the box the user clicked react. Checked changes made in code
        ' by ChkTypeEvent raise events on unfocused boxes, and those events stop here instead of
        ' calling ChkTypeEvent again.
        If sender.Focused = False Then Exit Sub

        Call ChkTypeEvent(False)
    End Sub

    Private Sub chkType6_CheckedChanged(sender As Object, e As EventArgs) Handles _
        chkType5.CheckedChanged, chkType4.CheckedChanged, chkType3.CheckedChanged,
        chkType2.CheckedChanged, chkType1.CheckedChanged, chkType6.CheckedChanged

        If FormLoadChk = False Then Exit Sub
        If sender.Focused = False Then Exit Sub

        Call ChkTypeEvent(True)
    End Sub

    ''' <summary>
    ''' Cell buttons react only on rows whose 구분 tag is a jyRecord, only when dialysis orders are
    ''' enabled, and only for rows with JGubun "di".
    ''' </summary>
    Private Sub sprActing_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprActing.ButtonClicked
        With sprActing.Sheets(0)
            If TypeOf (.Cells(e.Row, .Columns("구분").Index).Tag) Is jyRecord Then
                Dim mJrJY As jyRecord = .Cells(e.Row, .Columns("구분").Index).Tag
                If cspModCommon.modCommon.BaseListR.투석실.투석오더사용여부 = False Then Exit Sub

                If mJrJY.JGubun = "di" Then
                    HandleToosukPrescription(sprActing.Sheets(0), e)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Undoes a click on a dialysis row's T1 to T6 check cell. The clicked column label is matched
    ''' in the slot list, and that cell's value is reset to the number held in its Tag. For example,
    ''' a click on T3 gives index 2, and the T3 cell gets Val of its Tag back after the toast
    ''' message. Clicks on any other column are ignored.
    ''' </summary>
    Private Sub HandleToosukPrescription(sv As SheetView, e As EditorNotifyEventArgs)
        Dim tToosuk As String() = {"T1", "T2", "T3", "T4", "T5", "T6"}

        Dim ColumnIndex As Integer = Array.IndexOf(tToosuk, sv.Columns(e.Column).Label)
        If ColumnIndex >= 0 Then
            Dim Toosuk As Integer = Val(sv.Cells(e.Row, sv.Columns(tToosuk(ColumnIndex)).Index).Tag)

            ToastNotification.Show(sprActing, "투석실 처방은 병동에서 처리할 수 없습니다..!!", eToastPosition.MiddleCenter)

            sv.Cells(e.Row, sv.Columns(tToosuk(ColumnIndex)).Index).Value = Toosuk
        End If

    End Sub

End Class
