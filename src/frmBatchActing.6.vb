' Builds the batch acting list for one day. toyakRead loads two lookup tables once, then walks the
' patient list and picks each patient's order rows out of the day's table. For each row it fills a
' CodeListRecord through YongbupNameSeek, UserDateCheck, ysFormulaCalculate, timeStamp and mdRead,
' then hands the patient's records to ActingDisplay. ActingDisplay appends them as a block to the
' 조회 sheet of spr_ActingList and stores an SprTag in each row's Tag. Each block's position comes
' from the sheet's last non-empty row, so the sheet must be cleared first, which toyakRead does.
' The remaining handlers cover chart lookup, search, save and printing.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Filters are DataTable.Select expressions assembled from each patient record. inActing "1"
    ''' and "2" match jy_bilto exactly, "3" matches jy_bilto below 1, and any other value adds no
    ''' jy_bilto condition.
    ''' </summary>
    Private Sub toyakRead(ByVal dTJy As DataTable, ByVal dTMd As DataTable, ByVal Ymd As String, ByVal tlR() As ToyakListRecord, ByVal inActing As String,
                          ByVal hStr As String, ByVal seekCode As String, ByVal sYongbup As String)
        Dim fromMd As New DataTable
        Dim dRow() As DataRow
        Dim clR() As modDataSeek.CodeListRecord = Nothing

        Dim Yongbup As String = ""
        Dim Str As String = ""
        Dim oDrug As String = ""
        Dim sQry As String
        Dim dTKt As DataTable = Nothing
        Dim dTBr As DataTable = Nothing
        Dim i, j As Integer

        sQry = ""
        ' The sheet is cleared before the Nothing check, so a day without orders still ends with
        ' an empty sheet.
        spr_ActingList.Sheets("조회").RowCount = 0
        ' TempDataSelect gives Nothing for a day without orders.
        If dTJy Is Nothing Then Exit Sub

        ' Keeps kt codes that start with "25" and whose third and fourth characters are not "00".
        ' The table is read once and reused by timeStamp for every order row.
        sQry = ""
        sQry = sQry & ControlChars.Lf & "SELECT kt_code, kt_myung"
        sQry = sQry & ControlChars.Lf & "FROM " & ktTbl
        sQry = sQry & ControlChars.Lf & "WHERE mid(kt_code,1, 2) = '25' "
        sQry = sQry & ControlChars.Lf & "  AND MID(kt_code,3, 2) <>'00' "
        dTKt = My_SELECT(myCon, sQry, "")

        ' Only br codes starting with "13" are loaded, once, and passed to timeStamp together with
        ' dTKt.
        sQry = ""
        sQry = sQry & ControlChars.Lf & "SELECT br_code, br_toyak, br_username"
        sQry = sQry & ControlChars.Lf & "FROM " & brTbl
        sQry = sQry & ControlChars.Lf & "WHERE br_code LIKE '13%' "
        dTBr = My_SELECT(myCon, sQry, "")

        Bar.Value = 0
        For i = 0 To tlR.Count - 1
            ' clR is reset for each patient so that ReDim Preserve below rebuilds the array from
            ' index 0, without the previous patient's rows.
            clR = Nothing
            ' jrAuto goes in unquoted, so the filter compares it as a number, while the other
            ' fields are compared as quoted strings.
            Str = "jy_jrauto = " & tlR(i).jrAuto & " "
            Str = Str & ControlChars.Lf & "  AND jy_saup = '" & tlR(i).Saup & "' "
            Str = Str & ControlChars.Lf & "  AND jy_weibgu = '1' "       '//조제 행위제외
            Str = Str & ControlChars.Lf & "  AND jy_chart = '" & tlR(i).Chart & "' "
            Str = Str & ControlChars.Lf & "  AND jy_yuhyung = '" & tlR(i).Yuhyung & "' "
            Str = Str & ControlChars.Lf & "  AND jy_jinchal = '" & tlR(i).Jinchal & "' "
            ' Each optional filter is added only when its value is non-blank. hStr is inserted as
            ' a whole parenthesised expression.
            If Trim(seekCode) <> "" Then
                Str = Str & ControlChars.Lf & "  AND jy_yscode = '" & seekCode & "' "
            End If
            If Trim(sYongbup) <> "" Then
                Str = Str & ControlChars.Lf & "  AND jy_yongbup = '" & sYongbup & "' "
            End If
            If Trim(hStr) <> "" Then
                Str = Str & ControlChars.Lf & "  AND ( " & hStr & " ) "
            End If
            ' The jy_bs and jy_bilto conditions apply when ToyakRecord is True. Otherwise they
            ' apply only when Hanbang is False, Setup206 is "Y" in any case, and Ymd is at or
            ' after Setup207. That date test is a string comparison, so both values must share one
            ' format.
            If ToyakRecord = True Then
                Str = Str & ControlChars.Lf & "  AND jy_bs = '1' "
                Select Case inActing
                    Case "1"
                        Str = Str & ControlChars.Lf & "  AND jy_bilto = 1 "
                    Case "2"
                        Str = Str & ControlChars.Lf & "  AND jy_bilto = 2 "
                    Case "3"
                        Str = Str & ControlChars.Lf & "  AND jy_bilto < 1 "
                End Select
            Else
                If Hanbang = False And UCase(WSREC.Setup206) = "Y" And Trim(Ymd) >= Trim(WSREC.Setup207) Then
                    Str = Str & ControlChars.Lf & " AND jy_bs = '1' "
                    Select Case inActing
                        Case "1"
                            Str = Str & ControlChars.Lf & "  AND jy_bilto = 1 "
                        Case "2"
                            Str = Str & ControlChars.Lf & "  AND jy_bilto = 2 "
                        Case "3"
                            Str = Str & ControlChars.Lf & "  AND jy_bilto < 1 "
                    End Select
                End If
            End If
            ' Rows are ordered by jy_dup, and that order becomes the display order.
            dRow = dTJy.Select(Str, "jy_dup")
            ' A patient with no matching rows gets no sheet rows and no border, and the progress
            ' bar does not advance for that patient.
            If dRow.Count > 0 Then
                For j = 0 To dRow.Count - 1
                    System.Windows.Forms.Application.DoEvents()
                    ReDim Preserve clR(j)
                    clR(j).jyAuto = dRow(j)("jy_auto")
                    ' Appending "" turns a DBNull field into an empty string before Trim.
                    clR(j).hCode = Trim(dRow(j)("Jy_hcode") & "")
                    clR(j).mCode = Trim(dRow(j)("jy_mcode") & "")
                    clR(j).ysCode = Trim(dRow(j)("jy_yscode") & "")
                    clR(j).ysMyung = Trim(dRow(j)("jy_myung") & "")
                    clR(j).Gu = Trim(dRow(j)("jy_gu") & "")
                    clR(j).brCode = Trim(dRow(j)("jy_yongbup") & "")
                    clR(j).Chamgo = Trim(dRow(j)("jy_chamgo") & "")
                    clR(j).brCode = Trim(dRow(j)("jy_yongbup") & "")
                    Yongbup = ""
                    ' The lookup key is the raw jy_yongbup with a prefix chosen by hCode: "03"
                    ' with "05" gives "1305", and "04" with "05" gives "1405". Any other hCode
                    ' leaves the key blank, and Mid(Yongbup, 3) at the timeStamp call then passes
                    ' "" instead of the raw code.
                    If Trim(clR(j).hCode) = "03" Then
                        Yongbup = "13" & clR(j).brCode
                    ElseIf Trim(clR(j).hCode) = "04" Then
                        Yongbup = "14" & clR(j).brCode
                    End If
                    clR(j).Yongbup = YongbupNameSeek(Yongbup)
                    clR(j).Ilto = dRow(j)("jy_ilto")
                    clR(j).Haesu = dRow(j)("jy_haesu")
                    ' Haesu is clamped to 1 through 6, so 0 becomes 1 and 9 becomes 6, matching
                    ' the six time slots sized below. Negative values pass unchanged.
                    If clR(j).Haesu = 0 Then clR(j).Haesu = 1
                    If clR(j).Haesu > 6 Then clR(j).Haesu = 6

                    clR(j).oActing = dRow(j)("jy_bilto")
                    ' jy_etc1 holds the acting user and date separated by a tab, and UserDateCheck
                    ' splits them into the record.
                    oDrug = Trim(dRow(j)("jy_etc1") & "")
                    UserDateCheck(oDrug, clR(j).actUser, clR(j).actDate)
                    clR(j).Dup = 0

                    '//수량 가져오기
                    ysFormulaCalculate(clR(j).ysCode, tlR(i).Ymd, clR(j).Ilto, clR(j).Haesu)

                    ' tsR is given six entries (indexes 0 to 5) before timeStamp fills them.
                    ' ActingDisplay writes one column group per entry.
                    ReDim Preserve clR(j).tsR(5)
                    timeStamp(dTBr, dTKt, clR(j).tsR, clR(j).hCode, clR(j).Haesu, Mid(Yongbup, 3), Hanbang)
                    ' ActingDisplay later reads mdUser, mdAuto, mdDup and oChange, which this loop
                    ' never sets directly.
                    mdRead(dTMd, clR(j), tlR(i).Saup, tlR(i).Chart, Ymd)
                Next j

                '//행위별 Spread에 Display
                ActingDisplay(tlR(i), clR, Ymd)
                ' Progress is the share of patients processed: the 3rd of 4 gives 75.
                Bar.Value = ((i + 1) / tlR.Count * 100)

                '// 자료가 있을경우에는 해당 Row에 Line을 그어준다
                With Me.spr_ActingList.Sheets("조회")
                    ' After ActingDisplay, the last non-empty row is the final row of this
                    ' patient's block. A blue border drawn across all columns of that row marks
                    ' where the block ends.
                    Dim lastRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    Dim BorderType As New FarPoint.Win.ComplexBorderSide(CType(11, FarPoint.Win.ComplexBorderSideStyle), Drawing.Color.Blue)
                    Call BorderSet(spr_ActingList.Sheets("조회"), lastRow, 0, lastRow, .ColumnCount - 1, BorderType, False, False, False, True)
                End With

            End If

        Next i

        ' The lookup tables are released after the loop. An early exit at the Nothing check
        ' happens before they are created.
        If Not dTKt Is Nothing Then
            dTKt.Dispose()
            dTKt = Nothing
        End If
        If Not dTBr Is Nothing Then
            dTBr.Dispose()
            dTBr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns br_myung for an exact br_code match, or "" when no row matches. It runs one query
    ''' per order row, against WSREC.DBDir.
    ''' </summary>
    Private Function YongbupNameSeek(ByVal Yongbup As String) As String
        Dim dTemp As New DataTable
        Dim Sql As String = ""

        Sql = ""
        Sql = Sql & ControlChars.Lf & "SELECT br_myung " _
            & ControlChars.Lf & "FROM " & brTbl & "" _
            & ControlChars.Lf & "WHERE br_code = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Yongbup) & "' "
        dTemp = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dTemp.Rows.Count = 0 Then
            YongbupNameSeek = ""
        Else
            YongbupNameSeek = Trim(dTemp.Rows(0).Item("br_myung") & "")
        End If
        dTemp = Nothing
    End Function
    ''' <summary>
    ''' inUser and inDate are cleared first and are set only when tUser splits on a tab into at
    ''' least two parts. "A&lt;tab&gt;B" gives A and B, while "A" alone leaves both empty. Any parts
    ''' after the second are ignored.
    ''' </summary>
    Sub UserDateCheck(ByVal tUser As String, ByRef inUser As String, ByRef inDate As String)
        Dim tArray() As String
        inUser = ""
        inDate = ""
        If Trim(tUser) <> "" Then
            tArray = Split(tUser, Chr(9))
            If UBound(tArray) > 0 Then
                inUser = tArray(0)
                inDate = tArray(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds a three-state checkbox. Each state uses the same image for normal, pressed and
    ''' disabled, so pressing a cell does not change how it looks.
    ''' </summary>
    Private Function SpreadCheckBoxCellType() As CheckBoxCellType

        Dim ct As New CheckBoxCellType
        ct.FocusRectangle = FarPoint.Win.FocusRectangle.Thin
        ct.ThreeState = True

        With ct.Picture
            .[True] = My.Resources.Resources.chkRed1
            .TruePressed = My.Resources.Resources.chkRed1
            .TrueDisabled = My.Resources.Resources.chkRed1
            .[False] = My.Resources.Resources.chkRed0
            .FalsePressed = My.Resources.Resources.chkRed0
            .FalseDisabled = My.Resources.Resources.chkRed0
            .Indeterminate = My.Resources.Resources.chkGray1
            .IndeterminatePressed = My.Resources.Resources.chkGray1
            .IndeterminateDisabled = My.Resources.Resources.chkGray1
        End With

        Return ct

    End Function
    ''' <summary>
    ''' The new block starts just after the last non-empty row, while the rows themselves are added
    ''' at RowCount. The two positions agree only when the sheet has no trailing empty rows, which
    ''' toyakRead's clearing ensures for the first block.
    ''' </summary>
    Private Sub ActingDisplay(ByVal tlR As ToyakListRecord, ByVal clR() As modDataSeek.CodeListRecord, ByVal Jymd As String)
        Dim i, iRow As Integer
        Dim vRecord As New SprTag

        '// 출력될 행의 위치
        iRow = Me.spr_ActingList.Sheets("조회").GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Me.spr_ActingList.Sheets("조회").AddRows(Me.spr_ActingList.Sheets("조회").RowCount, clR.Count)
        ' The first four columns span the whole block, so the patient details show once per
        ' patient even though every row writes them.
        Me.spr_ActingList.Sheets("조회").AddSpanCell(iRow, 0, clR.Count, 1) '// 병실
        Me.spr_ActingList.Sheets("조회").AddSpanCell(iRow, 1, clR.Count, 1) '// 수진자명
        Me.spr_ActingList.Sheets("조회").AddSpanCell(iRow, 2, clR.Count, 1) '// 성
        Me.spr_ActingList.Sheets("조회").AddSpanCell(iRow, 3, clR.Count, 1) '// 나이

        For i = 0 To clR.Count - 1
            With Me.spr_ActingList.Sheets("조회")
                .Cells(iRow, .Columns("병실").Index).Value = Bstrim(tlR.bsCode, 1)
                .Cells(iRow, .Columns("수진자명").Index).Value = tlR.Suname
                .Cells(iRow, .Columns("성").Index).Value = tlR.Sex
                .Cells(iRow, .Columns("나이").Index).Value = tlR.Age

                '//행위코드 출력
                .Cells(iRow, .Columns("코드").Index).Value = clR(i).ysCode
                '//행위명칭 출력
                .Cells(iRow, .Columns("명칭").Index).Value = clR(i).ysMyung
                '//투약정보 출력
                .Cells(iRow, .Columns("용법").Index).Value = clR(i).Yongbup
                '//참고사히 출력
                .Cells(iRow, .Columns("참고사항").Index).Value = clR(i).Chamgo
                '//일투 출력
                .Cells(iRow, .Columns("일투").Index).Value = Format(clR(i).Ilto, "#,###.####")
                '//횟수 출력
                .Cells(iRow, .Columns("D").Index).Value = clR(i).Haesu

                '//간호사, 수행시간
                Dim sChk As String
                Dim sUser As String
                Dim sTTime As String

                ' Slot k maps to the columns named C, 간호사 and 시간 with suffix k+1. With six slots
                ' the sheet must have C1 to C6 and the matching nurse and time columns.
                For k As Integer = 0 To clR(i).tsR.Count - 1
                    sChk = "C" & k + 1   '//Time Checked
                    sUser = "간호사" & k + 1
                    sTTime = "시간" & k + 1  '//Time
                    '//체크상태, Tag, Value        체크상태에 따라 Tag Data 설정
                    .Cells(iRow, .Columns(sChk).Index).Tag = Val(clR(i).tsR(k).Chk)
                    .Cells(iRow, .Columns(sChk).Index).Value = Val(clR(i).tsR(k).Chk)

                    '//간호사 명칭
                    .Cells(iRow, .Columns(sUser).Index).Value = Trim(clR(i).tsR(k).User)
                    '//시간값
                    Dim strTime As String = Replace(clR(i).tsR(k).tTime, ":", "")
                    strTime = Strings.Left(strTime, 2) & ":" & Mid(strTime, 3, 2)
                    If IsDate(strTime) = True Then .Cells(iRow, .Columns(sTTime).Index).Value = strTime
                    ' The colour covers the range from the slot's C column to its 시간 column. 1
                    ' colours it green and 2 lavender; any other value keeps the default.
                    Select Case Val(clR(i).tsR(k).Chk)
                        Case 1 '//정상 수행
                            .Cells(iRow, .Columns(sChk).Index, iRow, .Columns(sTTime).Index).BackColor = Color.LimeGreen
                        Case 2 '//반려
                            .Cells(iRow, .Columns(sChk).Index, iRow, .Columns(sTTime).Index).BackColor = Color.Lavender
                    End Select
                Next
                ' Records flagged with oChange show their name in purple.
                If clR(i).oChange = True Then .Cells(iRow, .Columns("명칭").Index).ForeColor = Color.Purple
            End With

            With vRecord
                .BsCode = tlR.bsCode
                .Suname = tlR.Suname
                .Sex = tlR.Sex
                .Nai = tlR.Age
                .Yscode = clR(i).ysCode
                .YsMyung = clR(i).ysMyung
                .Yongbup = clR(i).Yongbup
                .Chamgo = clR(i).Chamgo
                .ilto = clR(i).Ilto
                .Haesu = clR(i).Haesu
                .Hcode = clR(i).hCode
                .Mcode = clR(i).mCode
                .User = clR(i).mdUser
                .Ymd = Ymd
                .Saup = tlR.Saup
                .Chart = tlR.Chart
                .JrAuto = tlR.jrAuto
                .JyAuto = clR(i).jyAuto
                .Fibymd = tlR.FIbymd
                .Ibymd = tlR.Ibymd
                .Teymd = tlR.Teymd
                .Yuhyung = tlR.Yuhyung
                .Dup = clR(i).mdDup
                .MdAuto = clR(i).mdAuto
                .BrCode = clR(i).brCode
                .Jinchal = tlR.Jinchal
                .ActUser = clR(i).actUser
                .ActDate = clR(i).actDate
                .oActing = clR(i).oActing
                .timeR = clR(i).tsR
            End With

            With Me.spr_ActingList.Sheets("조회")
                ' The row Tag carries the keys (JrAuto, JyAuto, MdAuto, Saup, Chart) and the slot
                ' array next to the displayed text.
                .Rows(iRow).Tag = vRecord
            End With
            ' ActingSpreadDisplay receives the same slot array and mdUser that were used for this
            ' row.
            ActingSpreadDisplay(tlR, clR(i), clR(i).tsR, clR(i).mdUser)
            iRow += 1
        Next

    End Sub

    Private Sub txt_chart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txt_chart.ButtonCustomClick
        Dim cha As New Object
        Dim sChart As String = txt_chart.Text

        ' The search class is loaded by reflection and called late-bound. The code then reads
        ' sChart back, taking the chart from characters 1 to 8 and the name from character 11
        ' onward.
        cha = DllReflection("pelnodexSeek.dll", "clsSeek")
        cha.InjukSearch(WSREC, myCon, "차트번호", sChart, "")

        If Trim(sChart) <> "" Then
            txt_chart.Text = Mid(sChart, 1, 8)
            txt_suName.Text = Mid(sChart, 11, 8)
        End If
    End Sub

    Private Sub txt_chart_KeyDown(sender As Object, e As KeyEventArgs) Handles txt_chart.KeyDown
        Dim mChart As String = ""

        Select Case e.KeyCode
            Case Keys.Enter     '//Enter
                mChart = Trim(txt_chart.Text)
                If Trim(mChart) = "" Then Exit Sub

                ' Numeric input is zero-padded to eight digits, so "123" becomes "00000123".
                ' Non-numeric text is searched as typed.
                If IsNumeric(mChart) = True Then
                    mChart = Format(myVal(mChart), "00000000")
                    txt_chart.Text = mChart
                End If
                injukSeek(mChart)
        End Select
    End Sub
    Private Sub injukSeek(ByVal Chart As String)
        Dim dTemp As DataTable
        Dim sSql As String = ""

        sSql = ""
        sSql = sSql & ControlChars.Lf & "SELECT wj_suname"
        sSql = sSql & ControlChars.Lf & "FROM wj "
        sSql = sSql & ControlChars.Lf & "WHERE wj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        dTemp = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' The name box is updated only when a row matches, so an unknown chart leaves the previous
        ' name in place.
        If dTemp.Rows.Count > 0 Then
            txt_suName.Text = Trim(dTemp.Rows(0).Item("wj_suname") & "")
        End If
        dTemp = Nothing
    End Sub

    Private Sub chk_ChartAll_CheckedChanged(sender As Object, e As EventArgs) Handles chk_ChartAll.CheckedChanged
        ' Choosing all charts clears the chart and name and locks the chart box until the option
        ' is unchecked.
        If chk_ChartAll.Checked = True Then
            txt_chart.Text = ""
            txt_suName.Text = ""
            txt_chart.Enabled = False
        Else
            txt_chart.Enabled = True
        End If
    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        ' ActinCh is reset before ListLoad rebuilds the list.
        ActinCh = False

        ListLoad()

    End Sub
    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        batchActingSave()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        Dim ps As New PrintInfo
        Dim pMargin As New PrintMargin
        Dim strHeaderTitle As String '헤더에 보여질 타이들 값
        Dim strHeaderSub As String '서브 타이틀 값
        Dim strPat As String = ""
        Dim strYongbup As String = ""


        ' Printing requires aPrint to be "1"; otherwise a message is shown and nothing is printed.
        If Trim(CurrentUser.aPrint) <> "1" Then MsgBox(CurrentUser.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", vbInformation, "누 리 시 스 템 (주)") : Exit Sub

        With spr_ActingList.Sheets(1)
            ' Merging column 0 with MergePolicy.Always joins adjacent equal cells, so repeated
            ' values print once. This setting applies to sheet index 1.
            Call .SetColumnMerge(0, FarPoint.Win.Spread.Model.MergePolicy.Always)
        End With

        Dim sToday As String = Format(Date.Now, "yyyy-MM-dd")
        Dim sYmd As String = Format(ActingDate.Value, "yyyy년 MM월 dd일")

        Dim mTitle As String = "병동별 Acting"
        Dim sSaup As String = Trim(com_saup.Text)

        '//병동
        If Trim(com_bydong.Text) = "" Then
            strPat = "전체"
        Else
            strPat = com_bydong.Text
        End If

        '//처리여부
        If rb_handling1.Checked = True Then
            strYongbup = "전체"
        ElseIf rb_handling2.Checked = True Then
            strYongbup = "처리"
        ElseIf rb_handling4.Checked = True Or rb_handling4.Checked Then
            strYongbup = "미처리"
        End If

        '//행위코드
        If Trim(com_code.Text) = "" Then
        Else
        End If

        ' These are Spread header codes: /fn sets the font name, /fz the size, /c, /l and /r the
        ' alignment, /p and /pc the page number and count, and /n a new line.
        Dim pSize1 As String = "/fn""돋움""/fz""15""/fb0/fi0/fu0/fk0/fs1"
        Dim pSize2 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"

        strHeaderTitle = "/c" & pSize1 & mTitle & "/n /n "
        strHeaderSub = pSize2 & "/f2" & "/l" & "출력일자 : " & sToday _
                                    & "/c" & "진료일 : " & sYmd _
                                    & "  " & "사업자 : " & sSaup _
                                    & "  " & "병동 : " & strPat _
                                    & "  " & "처리여부 : " & strYongbup _
                                    & "/r" & "Page: /p///pc/n" & ""

        ps.PrintType = FarPoint.Win.Spread.PrintType.All
        ps.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
        ps.ShowRowHeader = PrintHeader.Hide
        Dim pl As New FarPoint.Win.Spread.SmartPrintRulesCollection
        ' The scale rule tries 1.0 down to 0.3 in steps of 0.01. With one page wide and up to 1000
        ' pages tall, the sheet shrinks to fit the width and runs down as many pages as it needs.
        pl.Add(New FarPoint.Win.Spread.ScaleRule(ResetOption.All, 1, 0.3, 0.01))
        ps.SmartPrintRules = pl

        '//자동 조절
        ps.SmartPrintRules = pl
        ps.SmartPrintPagesWide = 1
        ps.SmartPrintPagesTall = 1000
        ps.UseSmartPrint = True

        ps.ShowGrid = True '//Spread Grid 선
        ps.ShowShadows = False '//음영막대선
        ps.Header = strHeaderTitle + strHeaderSub
        ps.Margin = pMargin
        pMargin.Left = 10
        pMargin.Right = 0
        pMargin.Top = 70
        pMargin.Bottom = 10
        spr_ActingList.Sheets(1).PrintInfo = ps
        spr_ActingList.PrintSheet(1)
    End Sub

End Class
