' Handles the Acting spread sheet and the search controls around it. A header click either changes
' one check column in bulk through ActingChkEvent or fills a time column from an input box. A
' click in a body cell locks or unlocks that row's time and nurse cells. When a drug-code or usage
' combo gets focus, ComboSet calls Set_jyDataTbl, which builds a query over one or more monthly jy
' tables and runs it through My_SELECT. FormLoadChk blocks the change handlers while the form is
' loading. ctmsSearch.Tag carries the option chosen by right-click to the handler that saves it as
' the default.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels
Imports cspCalculateStructure.clsCalculateStructure
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.FlagNameType
Imports MySql.Data.MySqlClient

Partial Public Class frmActing
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Structure SearchRecord
        Public GiganCheck As Boolean
        Public sYmd As String
        Public eYmd As String
        Public ChkGubun As String
        Public Station As String
        Public hStr As String
    End Structure


    ''' <summary>
    ''' Splits on header versus body cell and then on right versus left button. Rows whose 구분 cell
    ''' Tag is a jyRecord with JGubun "di" are left alone whenever 투석오더사용여부 is on.
    ''' </summary>
    Private Sub sprActing_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprActing.CellClick
        With sprActing.Sheets(0)
            '칼럼해더 클릭
            If e.ColumnHeader = True Then
                ' While Bar is visible, every header action is refused with a message, so bulk
                ' edits cannot overlap a running search.
                If Bar.Visible = True Then
                    Msg("데이터를 조회중입니다. 조회가 완료된 후에 작업하세요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If

                If e.Button = MouseButtons.Right Then
                    Dim Chk As String

                    Dim ans As Integer
                    Select Case e.Column
                        Case .Columns("T1").Index, .Columns("T2").Index, .Columns("T3").Index, .Columns("T4").Index, .Columns("T5").Index, .Columns("T6").Index
                            ' MyMsg returns 1, 2 or 3 for the three buttons. Choice 1 sets cells
                            ' to 1. Choice 2 sends 0 without force, so ActingChkEvent clears only
                            ' cells whose Tag is 0. Choice 3 forces 0 onto every eligible cell.
                            ans = MyMsg("일괄 체크구분을 선택하세요.", "전체선택", "미처리취소", "전체취소", 1, "예 시 회 사 (주)")
                            Select Case ans
                                Case 1 : ActingChkEvent("1", e.Column)
                                Case 2 : ActingChkEvent("0", e.Column)
                                Case 3 : ActingChkEvent("0", e.Column, True)
                            End Select

                        Case .Columns("Time1").Index, .Columns("Time2").Index, .Columns("Time3").Index, .Columns("Time4").Index, .Columns("Time5").Index, .Columns("Time6").Index
                            Chk = InputBox("시간을 입력해주세요." & vbCrLf &
                                           " 예)1230 또는 12:30", "Acting시간 일괄입력")
                            Chk = Replace(Trim(Chk), ":", "")
                            ' Produces HH:MM from the first four characters. "1230" and "12:30"
                            ' both become "12:30". "930" becomes "93:0" and fails IsDate. A
                            ' cancelled or empty input becomes ":" and also exits without changes.
                            Chk = Microsoft.VisualBasic.Left(Chk, 2) & ":" & Mid(Chk, 3, 2)

                            If IsDate(Chk) = False Then Exit Sub

                            For intRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                ' Only rows that already hold a time in this column are
                                ' overwritten, so rows with no order at that slot stay empty.
                                If Trim(Replace(.Cells(intRow, e.Column).Text, ":", "")) <> "" Then
                                    If TypeOf .Cells(intRow, .Columns("구분").Index).Tag Is jyRecord Then
                                        Dim Jrec As jyRecord = CType(.Cells(intRow, .Columns("구분").Index).Tag, jyRecord)
                                        If BaseListR.투석실.투석오더사용여부 = True AndAlso Jrec.JGubun = "di" Then Continue For
                                    End If
                                    .Cells(intRow, e.Column).Value = Chk
                                End If
                            Next
                    End Select
                Else
                    Select Case e.Column
                        Case .Columns("T1").Index, .Columns("T2").Index, .Columns("T3").Index, .Columns("T4").Index, .Columns("T5").Index, .Columns("T6").Index
                            '칼럼해더에 클릭에 대한 정보를 위해 임의로 Tag에 변수를 저장할 수 있다. 라이닝 클릭시 숫자에 따라 대체값을 달리한다.(1번 클릭:실시... 2번클릭:취소....0번클릭:실시)
                            Dim nClickFlag As Integer = Val(.ColumnHeader.Cells(0, e.Column).Tag)
                            ' The header cell Tag stores the toggle state. An empty Tag reads as
                            ' 0, so the first click stores 1 and checks the column, and the next
                            ' click stores 0 and clears it. The Integer is passed to
                            ' ActingChkEvent's String parameter as "1" or "0".
                            nClickFlag = IIf(nClickFlag = 0, 1, 0)
                            .ColumnHeader.Cells(0, e.Column).Tag = nClickFlag
                            ActingChkEvent(nClickFlag, e.Column)
                    End Select
                End If

            Else
                If e.Button = MouseButtons.Right Then
                    ' The context menu opens only when the sheet has a selection.
                    If .GetSelection(0) Is Nothing = False Then
                        ctms.Show(Cursor.Position)
                    End If
                Else
                    Select Case e.Column
                        Case .Columns("Time1").Index, .Columns("Time2").Index, .Columns("Time3").Index, .Columns("Time4").Index, .Columns("Time5").Index, .Columns("Time6").Index,
                             .Columns("Nurse1").Index, .Columns("Nurse2").Index, .Columns("Nurse3").Index, .Columns("Nurse4").Index, .Columns("Nurse5").Index, .Columns("Nurse6").Index

                            ' Locks the clicked time or nurse cell before it can be edited when
                            ' dialysis orders are in use and the row is "di". Any other row with a
                            ' jyRecord gets the cell unlocked.
                            If TypeOf .Cells(e.Row, .Columns("구분").Index).Tag Is jyRecord Then
                                Dim Jrec As jyRecord = CType(.Cells(e.Row, .Columns("구분").Index).Tag, jyRecord)
                                .Cells(e.Row, e.Column).Locked = (BaseListR.투석실.투석오더사용여부 = True AndAlso Jrec.JGubun = "di")
                            End If
                    End Select
                End If


            End If
        End With
    End Sub

    ''' <summary>
    ''' Acting 실시 선택 칼럼 이벤트 처리
    ''' </summary>
    ''' <param name="Value">입력값</param>
    ''' <param name="Col">칼럼 위치</param>
    ''' <param name="AllChk">강제처리 구분</param>
    Private Sub ActingChkEvent(ByVal Value As String, ByVal Col As Integer, Optional ByVal AllChk As Boolean = False)

        ' Walks every row up to the last row holding data. Locked cells and dialysis rows are
        ' skipped, so a lock set in sprActing_CellClick also blocks bulk changes.
        With sprActing.Sheets(0)
            For intRow As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                If .Cells(intRow, Col).Locked = False Then
                    If TypeOf .Cells(intRow, .Columns("구분").Index).Tag Is jyRecord Then
                        Dim Jrec As jyRecord = CType(.Cells(intRow, .Columns("구분").Index).Tag, jyRecord)
                        If BaseListR.투석실.투석오더사용여부 = True AndAlso Jrec.JGubun = "di" Then Continue For
                    End If

                    ' The last character of the column Tag picks the matching time column, so a
                    ' Tag ending in "3" pairs this check column with Time3. A check is changed
                    ' only where that time is present.
                    Dim ChkNum As Integer = Val(Microsoft.VisualBasic.Right(.Columns(Col).Tag, 1))

                    '시간을 계산해서 빈칸 아닌 경우만
                    If Trim(Replace(.Cells(intRow, .Columns("Time" & ChkNum).Index).Text, ":", "")) <> "" Then

                        '실시 취소 전체적용 아닌 경우만 (실시전달인 경우, 비어있거나 0으로 데이터가 바뀌는 것만 적용, 취소 전달인 경우, 비어있거나 0이 되거나, 실시인 경우만 처리
                        If AllChk = False Then

                            ' Without force, a cell is set when the value is "1" and the cell is
                            ' empty or 0, or when the cell's own Tag reads as 0. For example, a
                            ' cell with Tag 1 and value 1 keeps its value when "0" is sent, while
                            ' the same cell with Tag 0 is cleared.
                            If (Value = "1" AndAlso Val(.Cells(intRow, Col).Value) = 0) Or Val(.Cells(intRow, Col).Tag) = 0 Then
                                .Cells(intRow, Col).Value = Val(Value)
                            End If
                        Else
                            '전체 셀에 전달값 적용
                            .Cells(intRow, Col).Value = Val(Value)
                        End If

                    End If

                End If

            Next
        End With

    End Sub

    ''' <summary>
    ''' 조건에 따른 조회데이터 취득
    ''' </summary>
    ''' <param name="Gubun"></param>
    Private Function Set_jyDataTbl(ByVal Gubun As String) As DataTable


        '약수가및용법구하기
        Dim tStr As String = ""

        ' The extra condition comes from Get_hStr, or from sR.hStr when that is blank. It is added
        ' to each SELECT inside AND ( ).
        tStr = Get_hStr()

        If Trim(tStr) = "" Then
            tStr = sR.hStr
        End If

        '기간 설정
        Dim sYmd As String = Format(dtiSymd.Value, "yyyyMMdd")
        ' The monthly table name is "jy" plus the year and month of the start date, taken from the
        ' first six characters of yyyyMMdd.
        Dim TableNm As String = "jy" & Mid(sYmd, 1, 6)
        ' Hanbang chooses MisDir or JinryoDir as the base, and Saup is appended to it.
        Dim myDir As String = IIf(Hanbang = True, WSREC.MisDir, WSREC.JinryoDir) & Saup

        Dim strSql As String
        Dim eYmd As String = Format(dtiEymd.Value, "yyyyMMdd")
        ' Saup is escaped because it is placed inside quotes in the SQL text.
        Dim SaupSql As String = MySqlHelper.EscapeString(Saup & "")

        Dim tmpCon As MySqlConnection = Nothing
        Dim ErrMsg As String = Nothing


        ' A missing start-month table returns Nothing. ComboSet then shows only its blank entry.
        If TableExist(tmpCon, ErrMsg, myDir, TableNm, False) = False Then Return Nothing

        ' When the period check is off, only the start month's table is read. eYmd is still taken
        ' from dtiEymd's current value.
        If dtiEymd.Enabled = True Then

            ' A range crossing months becomes one parenthesized SELECT per monthly table, joined
            ' by UNION ALL. Every part filters the full sYmd..eYmd range. Each part groups on its
            ' own, so a code found in two months comes back twice, and ComboSet lists it once.
            If dtiSymd.Value.Year <> dtiEymd.Value.Year OrElse dtiSymd.Value.Month <> dtiEymd.Value.Month Then

                Dim mDate As Date = dtiSymd.Value
                Dim tDate As Date = dtiEymd.Value
                ' Counts the months between start and end. For example, a start in November and an
                ' end in February of the next year gives 12 + (2 − 11) = 3, so four tables are
                ' read, numbered 0 to 3.
                Dim diffMonth As Integer = (tDate.Year - mDate.Year) * 12 + (tDate.Month - mDate.Month)
                Dim _TableNm As String
                Dim WorkDate As Date
                ' Months at the end of the range whose table is not there yet are left out.
                Do While diffMonth > 0 AndAlso TableExist(tmpCon, ErrMsg, myDir, "jy" & mDate.AddMonths(diffMonth).ToString("yyyyMM"), False) = False
                    diffMonth -= 1
                Loop
                ' Each part is wrapped in parentheses because it carries its own ORDER BY, which
                ' MySQL accepts inside a UNION only in parenthesized form.
                strSql = " ("
                For intRow As Integer = 0 To diffMonth
                    WorkDate = mDate.AddMonths(intRow)
                    _TableNm = "jy" & WorkDate.ToString("yyyyMM")

                    strSql = strSql + String.Format(" SELECT jy_yscode, jy_myung, jy_yongbup, jy_hcode, jy_wecode FROM {0}
               WHERE jy_saup = '{1}' 
               AND jy_weibgu = '1' 
               AND jy_ymd >= '{2}' AND jy_ymd <= '{3}'
               AND jy_gu <> 'M'
               AND jy_yscode <> ''
               AND jy_dc <> '1'", _TableNm, SaupSql, sYmd, eYmd)

                    If Trim(tStr) <> "" Then
                        strSql = strSql + String.Format(" AND ({0}) ", tStr)
                    End If

                    ' Only "약수가" and "용법" add grouping. Any other Gubun returns the raw matching
                    ' rows.
                    Select Case Gubun
                        Case "약수가"
                            '약수가 콤보
                            strSql = strSql + " GROUP BY jy_yscode
                   ORDER BY jy_yscode"
                        Case "용법"
                            '용법 콤보
                            strSql = strSql + " AND jy_bs = '1'
                   AND jy_yongbup <> '' 
                   GROUP BY jy_yongbup
                   ORDER BY jy_yongbup"
                    End Select

                    ' The last part closes its parenthesis without a trailing UNION ALL, which
                    ' keeps the statement well formed.
                    If intRow = diffMonth Then
                        strSql = strSql + ")"
                    Else
                        strSql = strSql + ")
               UNION ALL ("
                    End If
                Next

            Else

                strSql = String.Format(" SELECT jy_yscode, jy_myung, jy_yongbup, jy_hcode, jy_wecode FROM {0}
               WHERE jy_saup = '{1}' 
               AND jy_weibgu = '1' 
               AND jy_ymd >= '{2}' AND jy_ymd <= '{3}'
               AND jy_gu <> 'M'
               AND jy_yscode <> ''
               AND jy_dc <> '1' ", TableNm, SaupSql, sYmd, eYmd)

                If Trim(tStr) <> "" Then
                    strSql = strSql + String.Format(" AND ({0}) ", tStr)
                End If

                Select Case Gubun
                    Case "약수가"
                        '약수가 콤보
                        strSql = strSql + " GROUP BY jy_yscode
                   ORDER BY jy_yscode"
                    Case "용법"
                        '용법 콤보
                        strSql = strSql + "  AND jy_bs = '1' AND jy_yongbup <> '' 
                   GROUP BY jy_yongbup
                   ORDER BY jy_yongbup"
                End Select
            End If

        Else

            strSql = String.Format(" SELECT jy_yscode, jy_myung, jy_yongbup, jy_hcode, jy_wecode FROM {0}
               WHERE jy_saup = '{1}' 
               AND jy_weibgu = '1' 
               AND jy_ymd >= '{2}' AND jy_ymd <= '{3}'
               AND jy_gu <> 'M'
               AND jy_yscode <> ''
               AND jy_dc <> '1'", TableNm, SaupSql, sYmd, eYmd)

            If Trim(tStr) <> "" Then
                strSql = strSql + String.Format(" AND ({0}) ", tStr)
            End If

            Select Case Gubun
                Case "약수가"
                    '약수가 콤보
                    strSql = strSql + " GROUP BY jy_yscode
                   ORDER BY jy_yscode"
                Case "용법"
                    '용법 콤보
                    strSql = strSql + "  AND jy_bs = '1' AND jy_yongbup <> '' 
                   GROUP BY jy_yongbup
                   ORDER BY jy_yongbup"
            End Select
        End If

        ' The query runs through My_SELECT on myCon against myDir. tmpCon is used only by the
        ' table-existence checks.
        Set_jyDataTbl = My_SELECT(myCon, strSql, myDir)

        Return Set_jyDataTbl

    End Function
    ''' <summary>
    ''' 콤보 세팅
    ''' </summary>
    ''' <param name="cmb"></param>
    ''' <param name="Gubun"></param>
    Public Sub ComboSet(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal Gubun As String)

        ' The typed text is saved and restored at the end, because Items.Clear would otherwise
        ' lose the current filter.
        Dim fStr As String = Trim(cmb.Text)

        cmb.Items.Clear()
        ' An empty entry always comes first, ahead of the loaded values.
        cmb.Items.Add("")

        Dim dt As DataTable = Set_jyDataTbl(Gubun)

        If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                Select Case Gubun
                    Case "용법"
                        ' Usage items show the code and a name looked up by YongbupNameSeek from
                        ' the row's hcode, usage and wecode. Contains drops duplicates that come
                        ' from different monthly parts.
                        Dim jyhcode As String = Trim(dr("jy_hcode") & "")
                        Dim yongbup As String = Trim(dr("jy_yongbup") & "")
                        Dim jywecode As String = Trim(dr("jy_wecode") & "")

                        Dim YongbupNm = YongbupNameSeek(myCon, jyhcode, yongbup, jywecode, Hanbang)
                        If Not cmb.Items.Contains(yongbup & "  " & YongbupNm) Then cmb.Items.Add(yongbup & "  " & YongbupNm)

                    Case "약수가"
                        Dim ysCode As String = Trim(dr("jy_yscode") & "")
                        Dim ysMyung As String = Trim(dr("jy_myung") & "")
                        ' Drug items are "code  name", with two spaces. The first name seen for a
                        ' code wins only when the name matches too.
                        If Not cmb.Items.Contains(ysCode & "  " & ysMyung) Then cmb.Items.Add(ysCode & "  " & ysMyung)

                End Select

            Next
        End If


        cmb.Text = fStr

        ' The table is disposed once its rows are copied into the combo.
        If dt IsNot Nothing Then dt.Dispose()
        dt = Nothing
    End Sub

    Private Sub cmbYongbup_Enter(sender As Object, e As EventArgs) Handles cmbYongbup.Enter
        ' The list is rebuilt each time the control gets focus, so it follows the current date
        ' range and filters.
        ComboSet(cmbYongbup, "용법")
    End Sub

    Private Sub cmbYsCode_Enter(sender As Object, e As EventArgs) Handles cmbYsCode.Enter
        ComboSet(cmbYsCode, "약수가")
    End Sub
    Private Sub chkTime_CheckedChanged(sender As Object, e As EventArgs) Handles chkTime.CheckedChanged
        ' Changes raised during form load are ignored, so loading saved values does not reset the
        ' time pickers.
        If FormLoadChk = False Then Exit Sub

        Dim Chked As Boolean = chkTime.Checked

        dtiStime.Enabled = Chked
        dtiEtime.Enabled = Chked

        If Chked = False Then
            ' Unchecking clears both time pickers to Date.MinValue as well as disabling them.
            dtiStime.Value = Date.MinValue
            dtiEtime.Value = Date.MinValue
        End If
    End Sub
    Private Sub 선택_Click(sender As Object, e As EventArgs) Handles 선택.Click
        ' Marks the selected cells of the "Acting" sheet with "1". 취소 does the same with "0".
        ComPublic.frmPrescriptions.SelectedCellChecking(sprActing.Sheets("Acting"), "1", ComPublic.frmPrescriptions.SelectGubun.Yes)
    End Sub

    Private Sub 취소_Click(sender As Object, e As EventArgs) Handles 취소.Click
        ComPublic.frmPrescriptions.SelectedCellChecking(sprActing.Sheets("Acting"), "0", ComPublic.frmPrescriptions.SelectGubun.Yes)
    End Sub

    Private Sub 시간수정_Click(sender As Object, e As EventArgs) Handles 시간수정.Click
        Dim Chk As String

        Chk = InputBox("수정하고자 하는 시간을 입력하세요." & vbCrLf _
                       & vbCrLf & " 예) 1000 또는 10:00")

        ' Only the colon is removed. The text goes on unchecked with SelectGubun.No, and a
        ' cancelled box gives an empty string.
        Chk = Replace(Chk, ":", "")
        ComPublic.frmPrescriptions.SelectedCellChecking(sprActing.Sheets("Acting"), Chk, ComPublic.frmPrescriptions.SelectGubun.No)
    End Sub

    Private Sub chk기간_CheckedChanged(sender As Object, e As EventArgs) Handles chk기간.CheckedChanged

        If FormLoadChk = False Then Exit Sub

        dtiEymd.Enabled = chk기간.Checked

        ' Turning the period on resets the end date to now. Turning it off leaves the old value in
        ' dtiEymd.
        If chk기간.Checked = True Then dtiEymd.Value = Date.Now
    End Sub

    ''' <summary>
    ''' A right-click stores the option's search kind in ctmsSearch.Tag and opens the menu. optOk0
    ''' falls to "전체".
    ''' </summary>
    Private Sub optOk0_MouseClick(sender As Object, e As MouseEventArgs) Handles optOk2.MouseClick, optOk1.MouseClick, optOk0.MouseClick, optOk3.MouseClick, opt미처리부분.MouseClick
        If e.Button <> Windows.Forms.MouseButtons.Right Then Exit Sub

        Select Case sender.Name
            Case optOk1.Name : ctmsSearch.Tag = "처리"
            Case optOk2.Name : ctmsSearch.Tag = "미처리"
            Case optOk3.Name : ctmsSearch.Tag = "부분"
            Case opt미처리부분.Name : ctmsSearch.Tag = "미처리+부분"
            Case Else : ctmsSearch.Tag = "전체"
        End Select

        '해당이벤트가 발생하기 전에 리셋되면서 체크확인이 불가하므로 태그로 설정해놓았다가 사용
        '옵션값 변경에 대한 처리 로직은 삭제되었으므로 개인설정을 위해 사용
        ctmsSearch.Show(MousePosition)
    End Sub

    Private Sub 기본항목으로설정_Click(sender As Object, e As EventArgs) Handles 기본항목으로설정.Click
        ' 기본항목으로 설정을 눌렀을 때 해당 항목을 기본설정으로 설정
        With New My.MySettings
            ' Saves the kind last stored by the right-click handler as the default search kind.
            .Acting_SearchGubun = CType(ctmsSearch.Tag, String)
            .Save()
        End With

        Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub mySettingLoad()
        With New My.MySettings
            ' "전체" and any unknown value match no case, so the option buttons keep their current
            ' state.
            Select Case .Acting_SearchGubun
                Case "처리" : optOk1.Checked = True
                Case "미처리" : optOk2.Checked = True
                Case "부분" : optOk3.Checked = True
                Case "미처리+부분" : opt미처리부분.Checked = True
            End Select
        End With
    End Sub

    Private Sub cmbSil_s_Enter(sender As Object, e As EventArgs) Handles cmbSil_s.Enter, cmbSil_e.Enter
        ' Both room combos are filled for the wards selected in cmbWard and cmbWard2. An empty
        ' selection is passed as 0.
        clsEMRWardRecode.ComboSet_Sil(sender, CStr(csCombo.SelectedValue(cmbWard, 0)), CStr(csCombo.SelectedValue(cmbWard2, 0)))
    End Sub


    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' sizeCtr keeps the screen layout. 화면초기화 calls Clear on it.
        sizeCtr.Save()
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        sizeCtr.Clear()
    End Sub

    Private Sub dtiSymd_ValueChanged(sender As Object, e As EventArgs) Handles dtiSymd.ValueChanged
        If FormLoadChk = False Then Exit Sub
        ' Pulls the end date forward so the range never ends before it starts.
        If dtiEymd.Value < dtiSymd.Value Then dtiEymd.Value = dtiSymd.Value
    End Sub

End Class
