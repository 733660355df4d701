' Builds the lists and the patient list for a batch-acting screen. Mcombo_Code and Mcombo_Yongbup
' fill the code and usage combo boxes. ListLoad reads the screen filters, checks permission and
' required input, and passes them to toyakList. toyakList turns the day's jr/it/ich rows into
' ToyakListRecord entries, loads the day's jy and md (or hmd) rows through TempDataSelect, and
' hands everything to toyakRead. Monthly tables are named from the two-digit site code plus the
' year and month of the acting date, and quoted screen values go through SqlText.
Imports FarPoint.Excel
Imports FarPoint.Win.Spread
Imports cspCalculateStructure.clsCalStructure
Imports cspModels
Imports ConvenientLib.Convenient
Imports cspControls
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modComRecord
Imports cspDrawPrint.modDrawPrint
Imports lannoLia.modEMRWardRecord
Imports lannoLia.modDataSeek
Imports GrapeCity.Win.PluginInputMan
Imports GrapeCity.Spreadsheet
Imports GrapeCity.Spreadsheet.Win
Imports MySql.Data.MySqlClient

Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "전역변수 및 초기화"

#End Region


#Region "Custom Method"

    ''' <summary>
    ''' Escapes a value for use inside single quotes in the hand-built MySQL text, using
    ''' MySqlHelper.EscapeString. A Nothing value becomes an empty string, so callers can pass unset
    ''' combo values without a null check.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Fills com_code with the distinct prescription codes in the acting date's monthly jy table.
    ''' The rows are filtered by the data-type checkboxes and the acting option buttons. The chosen
    ''' key is read back later by ListLoad as mYscode.
    ''' </summary>
    Public Sub Mcombo_Code()

        Dim r1 As DataTable = New DataTable

        '----------------------------------------------------------------------------
        '-- 사업장기호 구하기
        '----------------------------------------------------------------------------
        Dim mSaup As String = Mid(com_saup.Text, 1, 2)
        ' Strips the dashes so the date becomes yyyyMMdd. Its first six characters name the
        ' monthly table, and the full value is matched against jy_ymd.
        Dim mDate As String = Replace(ActingDate.Text, "-", "")

        Dim tbl As String = ""
        Dim yscode As String = ""
        Dim yscodename As String = ""

        ' The site code is the first two characters of the combo text. A non-numeric prefix means
        ' no site is chosen, and the table name cannot be built without one.
        If Not IsNumeric(mSaup) Then
            MsgBox("사업자를 선택하세요.!!", MsgBoxStyle.Information, "예 시 정 보 (주)")
            Exit Sub
        End If

        Dim handling = ""
        Dim result = False

        ' chk_Type0 stands for all types. It sets result but leaves handling empty, so no hcode
        ' filter is added. Otherwise each checked box from 1 to 6 adds its clause, joined by OR.
        ' For example, boxes 3 and 6 give " jy_hcode = '08'  OR jy_hcode = '06' ".
        If chk_Type0.Checked = True Then
            result = True
        Else
            For i = 1 To 6
                If CType(FindControlByName("chk_Type" + i.ToString, Me), DevComponents.DotNetBar.Controls.CheckBoxX).Checked = True Then
                    result = True
                    Select Case i
                        Case 1
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '03' AND jy_wecode <> '' ) "
                            Else
                                handling = handling & " OR ( jy_hcode = '03' AND jy_wecode <> '' ) "
                            End If
                        Case 2
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '04' AND jy_wecode <> '' ) "
                            Else
                                handling = handling & " OR ( jy_hcode = '04' AND jy_wecode <> '' ) "
                            End If
                        Case 3
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '08' "
                            Else
                                handling = handling & " OR jy_hcode = '08' "
                            End If
                        Case 4
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '09' "
                            Else
                                handling = handling & " OR jy_hcode = '09' "
                            End If
                        Case 5
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                            Else
                                handling = handling & " OR jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                            End If
                        Case 6
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '06' "
                            Else
                                handling = handling & " OR jy_hcode = '06' "
                            End If
                    End Select
                End If
            Next
        End If

        ' result stays False only when no checkbox at all is ticked. The query is then skipped.
        If result = False Then
            Msg("자료구분을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        '-- 처방조회
        Dim JyTbl As String = DBNAME & mSaup & ".jy" & Mid(mDate, 1, 6)

        Dim SQL As String = ""

        SQL += vbLf & "SELECT DISTINCT jy_yscode, jy_myung"
        SQL += vbLf & "FROM " & JyTbl
        SQL += vbLf & " WHERE jy_saup = '" & SqlText(mSaup) & "' "
        SQL += vbLf & " AND jy_weibgu = '1' "
        SQL += vbLf & " AND jy_ymd = '" & SqlText(mDate) & "' "
        SQL += vbLf & " AND jy_gu <> 'M' "
        SQL += vbLf & " AND jy_yscode <> '' "

        ' The OR chain is wrapped in AND ( ... ) so its ORs cannot escape the other WHERE
        ' conditions.
        If Trim(handling) <> "" Then
            SQL += vbLf & " AND ( " & handling & " ) "
        End If

        ' Option 2 keeps only rows with jy_bilto = 1, and option 3 keeps only the others. Any
        ' other option adds no bilto filter.
        If rb_handling2.Checked = True Then
            SQL += vbLf & " AND jy_bilto = 1 "
        ElseIf rb_handling3.Checked = True Then
            SQL += vbLf & " AND jy_bilto <> 1 "
        End If

        SQL += vbLf & " AND jy_dc <> '1' "

        SQL += vbLf & " ORDER BY jy_yscode ASC "

        r1 = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' When no rows match, com_code keeps whatever list it had before.
        If r1.Rows.Count > 0 Then
            Dim Lst As New Dictionary(Of String, String)
            ' The blank first entry lets the user choose no code. ListLoad then receives an empty
            ' mYscode.
            Lst.Add("", "")

            For Each Row As DataRow In r1.Rows
                yscode = Trim(Row("jy_yscode") & "")
                yscodename = Trim(Row("jy_myung") & "")

                ' DISTINCT works on the pair (code, name), so one code can come back twice with
                ' different names. Because rows are ordered by code, repeats are adjacent.
                ' Comparing with the previous code keeps only the first, which stops
                ' Dictionary.Add from throwing on a duplicate key.
                If Trim(tbl) <> Trim(yscode) Then
                    ' LSet pads the code to eight characters so the names line up in the 400-pixel
                    ' drop-down.
                    Lst.Add(yscode, LSet(yscode, 8) + " " + yscodename)
                    tbl = yscode
                End If
            Next
            com_code.DataSource = New BindingSource(Lst, Nothing)
            com_code.DisplayMember = "Value"
            com_code.ValueMember = "Key"
            com_code.DropDownWidth = 400
        End If

        '-- 만료
        r1 = Nothing

    End Sub


    ''' <summary>
    ''' Fills Com_Yongbup with usage codes from brTbl, using the same checkbox check as Mcombo_Code.
    ''' The key is the full br_code, and ListLoad later drops its first two characters.
    ''' </summary>
    Public Sub Mcombo_Yongbup()

        Dim r1 As DataTable = New DataTable

        '----------------------------------------------------------------------------
        '-- 사업장기호 구하기
        '----------------------------------------------------------------------------
        Dim mSaup As String = Mid(com_saup.Text, 1, 2)
        Dim mDate As String = Replace(ActingDate.Text, "-", "")

        Dim tbl As String = ""
        Dim yscode As String = ""
        Dim yscodename As String = ""
        Dim handling = ""
        Dim result = False

        If chk_Type0.Checked = True Then
            result = True
        Else
            ' Each checked box adds its hcode clause to handling, joined by OR. The first checked
            ' box both sets the string and appends to it.
            For i = 1 To 6
                If CType(FindControlByName("chk_Type" + i.ToString, Me), DevComponents.DotNetBar.Controls.CheckBoxX).Checked = True Then
                    result = True
                    Select Case i
                        Case 1
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '03' AND jy_wecode <> '' ) "
                            End If
                            handling = handling & " OR ( jy_hcode = '03' AND jy_wecode <> '' ) "
                        Case 2
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '04' AND jy_wecode <> '' ) "
                            End If
                            handling = handling & " OR ( jy_hcode = '04' AND jy_wecode <> '' ) "
                        Case 3
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '08' "
                            End If
                            handling = handling & " OR jy_hcode = '08' "
                        Case 4
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '09' "
                            End If
                            handling = handling & " OR jy_hcode = '09' "
                        Case 5
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                            End If
                            handling = handling & " OR jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                        Case 6
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '06' "
                            End If
                            handling = handling & " OR jy_hcode = '06' "
                    End Select
                End If
            Next
        End If

        If result = False Then
            Msg("자료구분을 선택하세요.!!", MessageBoxButtons.OK + MessageBoxIcon.Information, 1, "")
            Exit Sub
        End If

        '--용법조회 
        Dim SQL As String = ""

        ' brcode is br_code without its two-character prefix. It is the part shown in the list and
        ' the part ListLoad passes on as mYongbup.
        SQL += vbLf & "SELECT br_code, MID(br_code, 3) AS brcode, br_myung"
        SQL += vbLf & "FROM " & brTbl & " "
        ' The prefix range is a string comparison. It keeps codes whose first two characters sort
        ' from '13' through '1C', so letters after the digits in that position fall inside the
        ' range.
        SQL += vbLf & "WHERE LEFT(br_code, 2) >= '13' "
        SQL += vbLf & "  AND LEFT(br_code, 2) <= '1C' "

        If Trim(handling) <> "" Then
            SQL += vbLf & " AND ( " & handling & " ) "
        End If

        SQL += vbLf & " ORDER BY br_code ASC "

        Dim r2 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        If r2.Rows.Count > 0 Then
            Dim Lst As New Dictionary(Of String, String)
            ' A blank first entry lets the user leave the usage unselected.
            Lst.Add("", "") '-- 첫번째 빈자리 만들기
            For Each Row As DataRow In r2.Rows
                Lst.Add(Row("br_code"), Row("brcode") & " " & Row("br_myung"))
            Next
            Com_Yongbup.DataSource = New BindingSource(Lst, Nothing)
            Com_Yongbup.DisplayMember = "Value"
            Com_Yongbup.ValueMember = "Key"
        End If
        r2 = Nothing

    End Sub


    ''' <summary>
    ''' Switches the search, save and print buttons together. ListLoad turns them off while
    ''' toyakList runs, because toyakList calls DoEvents and the buttons could otherwise be clicked
    ''' again mid-search.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal TF As Boolean)
        btn_mSearch.Enabled = TF
        btn_mSave.Enabled = TF
        btn_mPrint.Enabled = TF
    End Sub

    ''' <summary>
    ''' Gathers the filters from the screen, checks them, and runs toyakList with them. It returns
    ''' False on the first missing permission or input, before anything is queried. It returns True
    ''' once the search has run, even when no rows were found.
    ''' </summary>
    Private Function ListLoad() As Boolean

        '------------------------------------------------------------------------------------
        '-- 권한확인을 처리한다.
        '------------------------------------------------------------------------------------
        If Trim(CurrentUser.aSelect) <> "1" Then
            ' Only an aSelect value of "1" allows a search. Any other value, including blank,
            ' stops here.
            Msg(CurrentUser.Name + "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        '------------------------------------------------------------------------------------
        '-- 사업장 구분을 체크
        '------------------------------------------------------------------------------------
        Dim mSaup As String = com_saup.SelectedValue
        If Not IsNumeric(mSaup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim mWeibgu As String = "1"

        '------------------------------------------------------------------------------------
        '-- 변수정의
        '------------------------------------------------------------------------------------
        Dim mChojae As String = com_jinchal.SelectedValue
        ' A consultation value below 1, or not numeric, becomes "00". toyakList treats "00" as no
        ' jr_jinchal filter, because "00" > "00" is false.
        If Val(mChojae) < 1 Then
            mChojae = "00"
        End If

        Dim mDate As String = Format(ActingDate.Value, "yyyyMMdd")

        Dim mByDong As String = com_bydong.SelectedValue
        Dim stationSql As String = ""
        ' When com_bydong2 is "00", the district comes from com_bydong. A value below 1 means
        ' every district, and any other value is expanded by stationSeek into a list. If
        ' com_bydong2 holds anything else, that value is used directly as the contents of the IN (
        ' ... ) list.
        If com_bydong2.SelectedValue = "00" Then
            If Val(mByDong) < 1 Then
                mByDong = "00"
            Else
                '-- 관할구역 및 관계 읽기
                stationSql = stationSeek(mByDong)
            End If
        Else
            stationSql = com_bydong2.SelectedValue
        End If

        Dim mGroup As String = com_group.SelectedValue

        ' A blank group becomes "00". toyakList skips the it_group filter for that value.
        If Trim(mGroup) = "" Then
            mGroup = "00"
        End If

        ' The numbers are kept in strings. toyakList compares them as "0", "1" and "2" to choose
        ' the ORDER BY.
        Dim sortType As String = 0
        If rb_sort2.Checked Then
            sortType = 1
        ElseIf rb_sort3.Checked Then
            sortType = 2
        End If

        ' inActing runs from 0 to 3. toyakList adds a jr_etc4 filter only for 1 and 2, and passes
        ' the value on to toyakRead.
        Dim inActing As String = 0
        If rb_handling2.Checked Then
            inActing = 1
        ElseIf rb_handling3.Checked Then
            inActing = 2
        ElseIf rb_handling4.Checked Then
            inActing = 3
        End If

        Dim result = False

        Dim handling = ""
        '------------------------------------------------------------------------------------
        '-- 자료구분체크
        '------------------------------------------------------------------------------------
        If chk_Type0.Checked = True Then
            result = True
        Else
            For i = 1 To 6
                If CType(FindControlByName("chk_Type" + i.ToString, Me), DevComponents.DotNetBar.Controls.CheckBoxX).Checked = True Then
                    result = True
                    Select Case i
                        Case 1
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '03' AND jy_wecode <> '' ) "
                            End If
                            handling = handling & " OR ( jy_hcode = '03' AND jy_wecode <> '' ) "
                        Case 2
                            If Trim(handling) = "" Then
                                handling = " ( jy_hcode = '04' AND jy_wecode <> '' ) "
                            End If
                            handling = handling & " OR ( jy_hcode = '04' AND jy_wecode <> '' ) "
                        Case 3
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '08' "
                            End If
                            handling = handling & " OR jy_hcode = '08' "
                        Case 4
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '09' "
                            End If
                            handling = handling & " OR jy_hcode = '09' "
                        Case 5
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                            End If
                            handling = handling & " OR jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                        Case 6
                            If Trim(handling) = "" Then
                                handling = " jy_hcode = '06' "
                            End If
                            handling = handling & " OR jy_hcode = '06' "
                    End Select
                End If
            Next
        End If

        If result = False Then
            Msg("자료구분을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        '------------------------------------------------------------------------------------

        Dim mYscode As String = com_code.SelectedValue
        ' The usage combo's key is the full br_code. Dropping its first two characters leaves the
        ' code that toyakRead receives as sYongbup.
        Dim mYongbup As String = Mid(Com_Yongbup.SelectedValue, 3)

        '-- 차트번호 구하기
        Dim mChart As String = "", mMode As String = ""

        Dim JrTbl As String = DBNAME & mSaup & ".jr" & Mid(mDate, 1, 6)
        Dim JyTbl As String = DBNAME & mSaup & ".jy" & Mid(mDate, 1, 6)

        '-- 차트번호
        Dim chart As String = ""

        ' With "all charts" unticked, a chart number is required and becomes an exact jr_chart
        ' filter.
        If chk_ChartAll.Checked = False Then
            chart = Trim(txt_chart.Text)
            If Trim(chart) = "" Then
                Msg("차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                Return False
            End If
        End If

        '-- 해당버튼 Disable
        Call ButtonEnabled(False)

        '-- 조회 한다.
        Call toyakList(mSaup, mDate, mByDong, sortType, inActing, handling, JrTbl, JyTbl, mYscode, mYongbup, mChojae, stationSql, chart, mGroup)

        '-- 해당버튼 Enable
        Call ButtonEnabled(True)

        Return True

    End Function

    ''' <summary>
    ''' Builds one ToyakListRecord per jr_auto from the joined jr, it and ich rows for day Ymd. It
    ''' then hands those records, with the day's jy and md (or hmd) rows, to toyakRead. Optional
    ''' filters equal to "", "00" or below "00" add no condition.
    ''' </summary>
    Private Sub toyakList(ByVal Saup As String, ByVal Ymd As String, ByVal bDong As String, ByVal sortType As String, ByVal inActing As String,
                               ByVal hStr As String, ByVal jrTbl As String, ByVal JyTbl As String, ByVal seekCode As String, ByVal sYongbup As String, ByVal sJinchal As String,
                               Optional ByVal stationSql As String = "", Optional ByVal sChart As String = "", Optional sGroup As String = "")

        '-- Tbl Name
        Dim mdTbl As String = If(Hanbang = True, "hmd", "md")

        ' Holds the joined patient rows. It is disposed at the end together with the two detail
        ' tables.
        Dim T As DataTable
        Dim SQL As String
        Dim dr As DataRow
        Dim Pgbs As Long
        Dim Cnt As Long
        Dim i As Integer
        Dim Auto As Double
        Dim OldAuto As Double
        Dim Recs() As ToyakListRecord = Nothing

        Dim jyR() As Object = Nothing
        Dim mdR() As Object = Nothing

        ' Clears the output sheet before the new search is filled in.
        spr_ActingList.Sheets("출력").RowCount = 0

        '-- jr table 에서 해당되는 차트번호를 읽어 드린다.
        SQL = ""
        ' it and ich are joined on chart and admission date, and it is joined to the month's jr
        ' rows by chart.
        SQL += vbLf & "SELECT jr_auto, jr_chart, it_fymd, it_ibymd, it_teymd, jr_yuhyung, jr_jinchal, jr_suname, it_gubun, it_teymd, ch_jabo, it_bscode, jr_sex, jr_age"
        SQL += vbLf & "FROM " & jrTbl & ", it, ich"
        SQL += vbLf & "WHERE it_chart = ch_chart "
        SQL += vbLf & "  AND it_ibymd = ch_ibymd "
        SQL += vbLf & "  AND it_chart = jr_chart "
        SQL += vbLf & "  AND jr_weibgu = '1' "
        SQL += vbLf & "  AND jr_ymd = '" & SqlText(Ymd) & "' "
        ' Patients whose it_gubun is not '2' need an open ich row. Patients whose it_gubun is '2'
        ' must have both their admission-to-discharge range and their ich start-to-end range
        ' covering Ymd. Dates are yyyyMMdd strings, so string order is date order.
        SQL += vbLf & "  AND (( it_gubun <> '2' AND it_ibymd <= '" & SqlText(Ymd) & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
        SQL += vbLf & "    OR ( it_gubun = '2' AND it_ibymd <= '" & SqlText(Ymd) & "' AND it_teymd >= '" & SqlText(Ymd) & "' AND ch_startymd <= '" & SqlText(Ymd) & "' AND ch_endymd >= '" & SqlText(Ymd) & "' )) "

        If Trim(stationSql) <> "" Then
            '-- ByDongSql
            SQL += vbLf & "  AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
        End If

        If Trim(sGroup) <> "00" Then
            SQL += vbLf & "  AND it_group = '" & SqlText(sGroup) & "' "
        End If

        If Trim(sJinchal) > "00" Then
            SQL += vbLf & "  AND jr_jinchal = '" & SqlText(sJinchal) & "' "
        End If

        If Trim(sChart) <> "" Then
            SQL += vbLf & " AND jr_chart = '" & SqlText(sChart) & "' "
        End If

        ' Hanbang picks the department range: ch_kwamok '80' and above when it is set, below '80'
        ' otherwise. The same flag chose hmd over md above.
        If Hanbang = True Then
            SQL += vbLf & "  AND ch_kwamok >= '80' "
        Else
            SQL += vbLf & "  AND ch_kwamok < '80' "
        End If

        ' Only values 1 and 2 filter on jr_etc4. Values 0 and 3 leave it unfiltered here.
        Select Case Trim(inActing)
            Case "1"
                SQL += vbLf & "  AND jr_etc4 >= '1' "
            Case "2"
                SQL += vbLf & "  AND jr_etc4 <> '2' "
        End Select

        SQL += vbLf & " AND jr_dc <> '1' "

        ' Every ordering ends with chart, yuhyung and jinchal. The default, value 0, groups by
        ' it_bscode first.
        Select Case Trim(sortType)
            Case "1"
                SQL += vbLf & "ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            Case "2"
                SQL += vbLf & "ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            Case Else
                SQL += vbLf & "ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
        End Select

        T = My_SELECT(myCon, SQL, WSREC.DBDir)

        '-- j 와 h 
        Dim jyR1 As DataTable = TempDataSelect("1", JyTbl, Ymd)
        Dim mdR1 As DataTable = TempDataSelect("2", mdTbl, Ymd)

        If T.Rows.Count > 0 Then
            Cnt = 0
            Pgbs = T.Rows.Count
            Bar.Value = 0

            ' DoEvents keeps the form painting during a long loop. This is why the buttons were
            ' disabled before the call.
            For j As Integer = 0 To T.Rows.Count - 1
                System.Windows.Forms.Application.DoEvents()

                Auto = T.Rows(j)("jr_auto")

                ' Adjacent rows with the same jr_auto, as the join can produce, become a single
                ' record. OldAuto starts at 0, so the first row always starts a record.
                If OldAuto <> Auto Then
                    OldAuto = Auto

                    '-- Record 배열인자수 증가
                    ReDim Preserve Recs(If(Recs Is Nothing, 0, Recs.Length))

                    With Recs(Recs.Length - 1)
                        .jrAuto = T.Rows(j)("jr_auto")

                        .Saup = Trim(Saup)
                        .Chart = Trim(T.Rows(j)("jr_chart") & "")
                        .FIbymd = Trim(T.Rows(j)("it_fymd") & "")      '-- 초진일
                        .Ibymd = Trim(T.Rows(j)("it_ibymd") & "")

                        .Teymd = Trim(T.Rows(j)("it_teymd") & "")
                        .Ymd = Ymd

                        .Yuhyung = Trim(T.Rows(j)("jr_yuhyung") & "")
                        .Jinchal = Trim(T.Rows(j)("jr_jinchal") & "")
                        .Suname = Trim(T.Rows(j)("jr_suname") & "")
                        .Gubun = Trim(T.Rows(j)("it_gubun") & "")  '-- 환자구분
                        .Teymd = Trim(T.Rows(j)("it_teymd") & "")  '-- 퇴원일

                        .Jabo = Trim(T.Rows(j)("ch_jabo") & "")

                        .bsCode = Trim(T.Rows(j)("it_bscode") & "")

                        .Sex = Trim(T.Rows(j)("jr_sex") & "")  '-- 성별
                        .Age = Trim(T.Rows(j)("jr_age") & "")  '-- 나이

                        .oConsult = False

                        '-- 조제조회안했으면
                        If Trim(.Jabo) < "1" Then
                            .oConsult = ConsultExist(.Saup, "1", .Chart, .Yuhyung, .Jinchal, Ymd, .Ibymd, "", "")
                        End If

                    End With

                End If

                Cnt = Cnt + 1
                ' Progress is rows read over total rows. For example, 3 of 12 rows gives 25.
                Bar.Value = (Cnt / Pgbs) * 100

            Next j

            '-- 3함수를 모두 처리하고
            Call toyakRead(jyR1, mdR1, Ymd, Recs, inActing, hStr, seekCode, sYongbup)

        End If

        ' Disposes the joined rows and the two day-wide detail tables once toyakRead has used
        ' them.
        If T IsNot Nothing Then
            T.Dispose()
            T = Nothing
        End If

        If jyR1 IsNot Nothing Then
            jyR1.Dispose()
            jyR1 = Nothing
        End If

        If mdR1 IsNot Nothing Then
            mdR1.Dispose()
            mdR1 = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns all columns of the day's rows from Tbl, or Nothing when none match. Gubun "2" reads
    ''' the md or hmd layout, and any other value reads the jy layout.
    ''' </summary>
    Private Function TempDataSelect(ByVal Gubun As String, ByVal Tbl As String, ByVal Ymd As String) As DataTable

        Dim SQL As String

        Dim r1 As DataTable
        Dim r2 As DataTable

        SQL = " SELECT * FROM " & Tbl

        If Gubun = "2" Then
            SQL += vbLf & " WHERE md_ymd = '" & SqlText(Ymd) & "' "        '-- 처방일자
            SQL += vbLf & " AND md_dc <> '1' "
        Else
            SQL += vbLf & " WHERE jy_weibgu = '1' "
            SQL += vbLf & "  AND jy_ymd = '" & SqlText(Ymd) & "' "

            ' These jy conditions match those in Mcombo_Code. The rows read here therefore come
            ' from the same set the code list was built from.
            SQL += vbLf & "  AND jy_gu <> 'M' "                   '-- 주사오더전송_2016_07_25
            SQL += vbLf & "  AND jy_yscode <> '' "
            SQL += vbLf & "  AND jy_dc <> '1' "
        End If

        r2 = My_SELECT(myCon, SQL, "")
        ' Returning Nothing rather than an empty table gives callers a single Nothing check for
        ' "no data".
        If r2.Rows.Count = 0 Then
            r1 = Nothing
        Else
            r1 = r2
        End If
        Return r1
    End Function


#End Region

End Class
