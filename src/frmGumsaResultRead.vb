' Searches monthly charge and lab-result tables for results of one selected test group and shows
' them in a spread sheet, grouped by patient and by date. The constructor fills the test-group
' combo from the basedata table. FirstSetting then sets the date range and the site, ward and
' doctor combos, and reads mUsrR. ListLoad walks month by month, adding one SELECT for each month
' whose ch/la table pair exists, joined with UNION ALL. It runs the combined query once, ordered
' by chart, date and dup, and the Saup property supplies the site code to every query.
Imports cspModCommon
Imports cspModComSpread

Public Class frmGumsaResultRead
    ''' <summary>
    ''' FirstSetting reads Bu and Jinchal from this record to decide whether the ward combo is
    ''' preset and locked.
    ''' </summary>
    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Item type stored in cmbKind: Str is the display text, shown through ToString, and ListyCode
    ''' holds the group's codes, which ListLoad uses in both the WHERE IN list and the HAVING
    ''' filter.
    ''' </summary>
    Private Structure comboRecord
        Dim Str As String
        Dim ListyCode As List(Of String)
        Public Overrides Function ToString() As String
            Return Str
        End Function
    End Structure


    Private ReadOnly Property Saup As String
        Get
            Saup = ""
            ' Takes the first two characters of the site combo; text whose numeric value is 1 to 4
            ' passes through unchanged, so "03..." gives "03", while "07...", "00" or empty text
            ' falls back to "01".
            Dim [iS] As String = Strings.Left(cmbSaup.Text, 2)
            Saup = If(Val([iS]) > 0 And Val([iS]) < 5, [iS], "01")
        End Get
    End Property

    Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
        txtChartEvent_Setting(Me.txtChart)
        ComboSet_Kind()
    End Sub

    ''' <summary>
    ''' The default range runs from four months before nDate through nDate; the site combo is filled
    ''' for nDate, but the doctor combo is filled for today.
    ''' </summary>
    Friend Sub FirstSetting(nDate As Date)
        dtiSym.Value = nDate.AddMonths(-4)
        dtiEym.Value = nDate

        ComboSet_Saup(Me.cmbSaup, Format(nDate, "yyyyMMdd"), False, False, False)
        ComboSet_Ward(Me.cmbWard, True)
        ComboSet_Doctor(Me.cmbJinchal, Format(Date.Now, "yyyyMMdd"), True, False, False)

        Me.cmbJinchal.SelectedIndex = 0

        If cmbSaup.Items.Count > 0 Then
            cmbSaup.SelectedIndex = 0
            ' With a single site there is nothing to choose, so the combo is locked.
            If cmbSaup.Items.Count = 1 Then
                cmbSaup.Enabled = False
            End If
        End If


        ' For users whose Bu is "11", the ward combo shows the user's own Jinchal code; "00" pairs
        ' with a fixed label and stays editable, and any other code locks the combo to that ward.
        If Trim(mUsrR.Bu) = "11" Then
            Dim iWard As String = bsBaseNameSeek("1", mUsrR.Jinchal)
            Me.cmbWard.Text = mUsrR.Jinchal & " " & IIf(mUsrR.Jinchal = "00", "전체", iWard)
            If mUsrR.Jinchal <> "00" Then
                Me.cmbWard.Enabled = False
            End If
        Else
            If cmbWard.Items.Count > 0 Then cmbWard.SelectedIndex = 0
        End If
    End Sub


    ''' <summary>
    ''' Returns False when no test group is selected or when no month in the range has both tables;
    ''' otherwise True, even if the query returns no rows.
    ''' </summary>
    Friend Function ListLoad() As Boolean
        If TypeOf cmbKind.SelectedItem Is comboRecord = False Then ListLoad = False : Exit Function
        BarVisible(True, "데이터를 조회중 입니다. 검색기간이 길 경우 다소 시간이 소요될 수 있습니다.")

        Dim SelRecord As comboRecord = cmbKind.SelectedItem
        Dim ListyCode As List(Of String) = SelRecord.ListyCode
        Dim myWH As New Text.StringBuilder
        Dim EndDate As Date = dtiEym.Value()
        Dim StartDate As Date = dtiSym.Value
        Dim ProcDate As Date = StartDate
        ' Only the two-character code prefix of each combo is used; a value below 1, such as "00"
        ' or non-numeric text, means no filter and becomes an empty string.
        Dim sJinchal As String = Strings.Left(cmbJinchal.Text, 2)
        If Val(sJinchal) < 1 Then sJinchal = ""
        Dim sWard As String = Strings.Left(cmbWard.Text, 2)
        If Val(sWard) < 1 Then sWard = ""
        ' The result is spliced into the IN ( ... ) list of the ward filter below; an empty result
        ' leaves that filter out.
        Dim swBsCode As String = stationSeek(sWard)
        ' The chart number is padded to eight digits, so "1234" becomes "00001234"; zero or
        ' non-numeric text means no chart filter.
        Dim sChart As String = Val(txtChart.Text)
        If Val(sChart) > 0 Then sChart = Format(Val(sChart), "00000000") Else sChart = ""
        Dim sWeibgu As String = ""
        If optWe.Checked = True Then
            sWeibgu = "2"
        ElseIf optIb.Checked = True Then
            sWeibgu = "1"
        Else
            sWeibgu = ""
        End If


        With sprList.Sheets(0)
            ' Clears the grid first, so an early exit below leaves it empty rather than showing
            ' the previous search.
            .RowCount = 0
        End With

        ' Months are compared as yyyyMM strings, so the day is ignored: a start in month M and an
        ' end three months later gives four passes. The body runs at least once, even if the start
        ' is after the end.
        Do
            Dim cTable As String = "ch" & Format(ProcDate, "yyyyMM")
            Dim lTable As String = "la" & Format(ProcDate, "yyyyMM")
            ' A month missing either table is skipped, and the loop moves on to the next month.
            If TableExists(WSREC.DBDir, cTable) = False Then GoTo Finded
            If TableExists(WSREC.DBDir, lTable) = False Then GoTo Finded

            If myWH.ToString <> "" Then myWH.AppendLine("UNION ALL")
            myWH.AppendLine(" SELECT * ")
            ' Takes the latest jk mapping dated on or before the charge date, so a code remapped
            ' later still resolves as it did on that day.
            myWH.AppendLine(" ,(SELECT jk_ycode FROM jk WHERE jk_code = ch_yscode AND jk_ymd <= ch_ymd ORDER BY jk_ymd DESC LIMIT 1) ycode ")
            myWH.AppendLine(" ,CASE WHEN ")
            myWH.AppendLine("    ch_weibgu = '1' THEN ")
            ' For inpatient rows, finds the latest bsh placement not after the charge date; every
            ' other row gets an empty bsCode, which shows as unregistered in the grid.
            myWH.AppendLine("      (SELECT bsh_bscode FROM " & WSREC.DBDir & ".bsh WHERE bsh_chart = ch_chart AND bsh_ibymd <= ch_ymd AND bsh_ymd <= ch_ymd ORDER BY bsh_ymd DESC LIMIT 1) ")
            myWH.AppendLine("    ELSE '' ")
            myWH.AppendLine("  END bsCode")
            myWH.AppendLine(" FROM " & cTable)
            myWH.AppendLine(" INNER JOIN " & lTable)
            myWH.AppendLine(" ON ch_auto = la_chauto AND ch_gdauto = la_gdauto AND ch_jyauto = la_jyauto ")
            ' A left join keeps charges with no wj patient row; those name, sex and birthday
            ' fields then read as empty strings.
            myWH.AppendLine(" LEFT OUTER JOIN wj ")
            myWH.AppendLine(" ON ch_chart = wj_chart ")
            myWH.AppendLine(" WHERE ch_saup = '" & Saup & "' ")
            myWH.AppendLine(" AND ch_gubun = '03' ")
            myWH.AppendLine(" AND ch_dc <> '1' ")
            ' Dates are compared as strings, so a day-31 upper bound covers every day of any
            ' month.
            myWH.AppendLine(" AND ch_ymd >= '" & Format(ProcDate, "yyyyMM01") & "' ")
            myWH.AppendLine(" AND ch_ymd <= '" & Format(ProcDate, "yyyyMM31") & "' ")
            myWH.AppendLine(" AND ch_yscode IN (SELECT jk_code FROM jk WHERE jk_ycode IN ('" & Join(ListyCode.ToArray, "','") & "') GROUP BY jk_code)")
            myWH.AppendLine(" AND la_dc <> '1' ")
            myWH.AppendLine(" AND la_values <> '' ")
            If sWeibgu <> "" Then
                myWH.AppendLine(" AND ch_weibgu = '" & sWeibgu & "' ")
            End If
            If sChart <> "" Then
                myWH.AppendLine(" AND ch_chart = '" & sChart & "' ")
            End If
            If sJinchal <> "" Then
                myWH.AppendLine(" AND ch_jinchal = '" & sJinchal & "' ")
            End If
            ' ycode and bsCode are select aliases, and MySQL's WHERE cannot use an alias, so HAVING
            ' filters on them. The IN list above only narrows rows beforehand.
            myWH.AppendLine(" HAVING ycode IN ('" & Join(ListyCode.ToArray, "','") & "') ")
            ' Continues the HAVING clause, filtering on the first three characters of the derived
            ' bsCode.
            If swBsCode <> "" Then
                myWH.AppendLine(" AND LEFT(bsCode, 3) IN ( " & swBsCode & " ) ")
            End If

Finded:
            ProcDate = ProcDate.AddMonths(1)
        Loop While Format(ProcDate, "yyyyMM") <= Format(EndDate, "yyyyMM")

        ' No month had both tables, so no query is run.
        If myWH.ToString = "" Then
            BarVisible(False)
            Return False
        End If

        ' Wrapping the union in a derived table lets a single ORDER BY sort the rows of all months
        ' together.
        Dim mySql As String = " SELECT * FROM (" & myWH.ToString & ") tbl "
        mySql = mySql & " ORDER BY ch_chart, ch_ymd, ch_dup "

        Dim Rec As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)

        If Rec.Rows.Count > 0 Then
            With sprList.Sheets(0)
                Dim i As Integer = -1
                Dim LastChart As String = ""
                Dim LastYmd As String = ""
                Dim vBar As Integer = 0
                Dim tBar As Integer = Rec.Rows.Count

                ' Patient cells are written only on the first row of each chart, and date and ward
                ' cells on the first row of each chart-and-date pair. Rows
                ' (A,d1),(A,d1),(A,d2),(B,d2) fill the patient cells on rows 0 and 3 and the date
                ' cells on rows 0, 2 and 3.
                For Each r As DataRow In Rec.Rows
                    Dim ChAuto As Integer = r.Item("ch_auto")
                    Dim Jinchal As String = Trim(r.Item("ch_jinchal") & "")
                    Dim Ymd As String = Trim(r.Item("ch_ymd") & "")
                    Dim Chart As String = Trim(r.Item("ch_chart") & "")
                    Dim Weibgu As String = Trim(r.Item("ch_weibgu") & "")
                    Dim Yuhyung As String = Trim(r.Item("ch_yuhyung") & "")
                    Dim ysCode As String = Trim(r.Item("ch_yscode") & "")
                    Dim ysMyung As String = Trim(r.Item("ch_myung") & "")
                    Dim suName As String = Trim(r.Item("wj_suname") & "")
                    Dim sex As String = Trim(r.Item("wj_sex") & "")
                    Dim sBirthday As String = Trim(r.Item("wj_birthday") & "")
                    ' Age is the numeric value of the first three characters returned by
                    ' AgeCalculate for the visit date.
                    Dim iAge As Integer = Val(Strings.Left(AgeCalculate(Ymd, sBirthday), 3))
                    Dim bsDiv As String = Trim(r.Item("ycode") & "")
                    Dim bsCode As String = Trim(r.Item("bsCode") & "")

                    Dim Values As String = Trim(r.Item("la_values") & "")
                    Dim Jungsang As String = Trim(r.Item("la_jungsang") & "")


                    i = i + 1
                    ' The grid grows in blocks of 100 rows; the unused rows are trimmed after the
                    ' loop.
                    If .RowCount <= i Then .RowCount += 100

                    If LastChart <> Chart Then
                        .Cells(i, .Columns("차트번호").Index).Value = Chart
                        .Cells(i, .Columns("수진자").Index).Value = suName
                        .Cells(i, .Columns("성/나이").Index).Value = sex & "/" & iAge
                        ' Resetting the last date forces the date to repeat when the chart
                        ' changes, even if the new patient's date is the same.
                        LastYmd = Nothing
                    End If
                    If LastYmd <> Ymd Then
                        .Cells(i, .Columns("일자").Index).Value = Format(Val(Ymd), "0000-00-00")
                        .Cells(i, .Columns("병실").Index).Value = TextReturn_BsCode(bsCode, "미등록")
                    End If

                    LastChart = Chart
                    LastYmd = Ymd
                    .Cells(i, .Columns("외/입").Index).Value = IIf(Weibgu = "1", "입원", "외래")
                    .Cells(i, .Columns("코드").Index).Value = ysCode
                    .Cells(i, .Columns("명칭").Index).Value = ysMyung
                    .Cells(i, .Columns("결과").Index).Value = Values
                    .Cells(i, .Columns("정상범위").Index).Value = Jungsang

                    vBar = vBar + 1
                    ' The progress percentage is truncated by Int, so 1 of 3 rows shows 33.
                    Bar.Value = Int(vBar / tBar * 100)
                    Bar.Text = "결과정보를 조회중 입니다...(" & Bar.Value & "%)"
                Next
                ' Cuts the row count back to the last row holding data, removing the spare rows
                ' added in blocks of 100.
                .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            End With
        End If
        Rec.Dispose() : Rec = Nothing
        BarVisible(False)

        Return True
    End Function

    ''' <summary>
    ''' A nine-digit code is split 3/4/2, so 101020301 becomes 101/0203/01; anything else, including
    ''' an empty code, returns the fallback text.
    ''' </summary>
    Private Function TextReturn_BsCode(bsCode As String, Optional Unregistered_Text As String = "") As String
        If bsCode.Length = 9 And IsNumeric(bsCode) = True Then
            Return Strings.Left(bsCode, 3) & "/" & Mid(bsCode, 4, 4) & "/" & Mid(bsCode, 8, 2)
        Else
            Return Unregistered_Text
        End If
    End Function

    ''' <summary>
    ''' Looks up a lab result for one exact charge, matching on site, type, chart, yuhyung, doctor
    ''' and code in the month tables taken from the first six characters of Ymd.
    ''' </summary>
    Private Function Get_LaData(Ymd As String, Chart As String,
                                Weibgu As String, Yuhyung As String,
                                Jinchal As String, ysCode As String,
                                ByRef Values As String, ByRef Jungsang As String) As Boolean
        Dim cTable As String = "ch" & Strings.Left(Ymd, 6)
        ' Returning here happens before Values and Jungsang are cleared, so they keep whatever the
        ' caller passed in.
        If TableExists(WSREC.DBDir, cTable) = False Then Return False
        Dim lTable As String = "la" & Strings.Left(Ymd, 6)
        If TableExists(WSREC.DBDir, lTable) = False Then Return False

        Dim suf As Boolean = False
        Values = "" : Jungsang = ""
        Dim mySql As String = " SELECT la_values, la_jungsang FROM " & cTable
        mySql = mySql & " INNER JOIN " & lTable
        mySql = mySql & " ON ch_auto = la_chauto AND ch_gdauto = la_gdauto AND ch_jyauto = la_jyauto "
        mySql = mySql & " WHERE ch_saup = '" & Me.Saup & "' "
        mySql = mySql & " AND ch_gubun = '03' "
        mySql = mySql & " AND ch_weibgu = '" & Weibgu & "' "
        mySql = mySql & " AND ch_chart = '" & Chart & "' "
        mySql = mySql & " AND ch_yuhyung = '" & Yuhyung & "' "
        mySql = mySql & " AND ch_jinchal = '" & Jinchal & "' "
        mySql = mySql & " AND ch_yscode = '" & ysCode & "' "
        mySql = mySql & " AND ch_dc <> '1' "
        mySql = mySql & " AND la_dc <> '1' "
        mySql = mySql & " AND la_values <> '' "
        Dim Rec As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        ' Only the first row is read; the query has no ORDER BY, so the database decides which row
        ' comes first.
        If Rec.Rows.Count > 0 Then
            suf = True
            Values = Trim(Rec.Rows(0)("la_values") & "")
            Jungsang = Trim(Rec.Rows(0)("la_jungsang") & "")
        End If
        Rec.Dispose() : Rec = Nothing

        Return suf
    End Function

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click

    End Sub

    ''' <summary>
    ''' Resets value and text on every call; Refresh repaints at once, so the message is visible
    ''' before the long query blocks the form.
    ''' </summary>
    Private Sub BarVisible(bool As Boolean, Optional BarText As String = "")
        Bar.Value = 0 : Bar.Text = vbNullString : Bar.Visible = bool
        Bar.Text = BarText : Bar.Refresh()
    End Sub

    Private Sub ComboSet_Kind()
        cmbKind.Items.Clear()
        ' Builds one combo item per bd_code in the fixed group, with its distinct bd_code2 values
        ' joined by '|' and split again below. The sample rows in testTable all share code '1', so
        ' they give a single item holding seven codes.
        Dim mySql As String = " SELECT GROUP_CONCAT(DISTINCT(bd_code2) SEPARATOR  '|') mykey, bd_myung FROM basedata "
        mySql = mySql & " WHERE bd_gubun = '검사실결과코드등록' "
        mySql = mySql & " GROUP BY bd_gubun, bd_code "
        mySql = mySql & " ORDER BY bd_code "
        Dim Rec As DataTable = My_SELECT(myCon, mySql, WSREC.DBDir)
        If Rec.Rows.Count > 0 Then
            For Each r As DataRow In Rec.Rows
                Dim tmpRecord As comboRecord : tmpRecord = New comboRecord
                Dim ysCodes As String() = Split(Trim(r.Item("mykey") & ""), "|")
                tmpRecord.Str = Trim(r.Item("bd_myung") & "")
                tmpRecord.ListyCode = New List(Of String)
                tmpRecord.ListyCode.AddRange(ysCodes)
                cmbKind.Items.Add(tmpRecord)
            Next
        End If
        Rec.Dispose()
        Rec = Nothing

        ' Selecting the first group lets ListLoad run without the user touching the combo.
        If cmbKind.Items.Count > 0 Then
            cmbKind.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Creates basedata if it is absent and inserts sample rows for one group; a second run repeats
    ''' the same primary keys in the INSERT.
    ''' </summary>
    Private Sub testTable()
        Dim mySql As String
        mySql = " CREATE TABLE IF NOT EXISTS basedata( "
        mySql = mySql & " bd_gubun VARCHAR(20) NOT NULL, "
        mySql = mySql & " bd_code VARCHAR(20) NOT NULL, "
        mySql = mySql & " bd_code2 VARCHAR(20) NOT NULL, "
        mySql = mySql & " bd_myung VARCHAR(100) NOT NULL, "
        mySql = mySql & " bd_dup INT(3) NOT NULL, "
        mySql = mySql & " bd_etc1 VARCHAR(30) NOT NULL, "
        mySql = mySql & " bd_etc2 VARCHAR(30) NOT NULL, "
        mySql = mySql & " bd_etc3 VARCHAR(30) NOT NULL, "
        mySql = mySql & " bd_etc4 VARCHAR(30) NOT NULL, "
        mySql = mySql & " bd_etc5 VARCHAR(30) NOT NULL, "
        mySql = mySql & " PRIMARY KEY (bd_gubun, bd_code, bd_code2))"
        My_EXECUTE(myCon, mySql, WSREC.DBDir)
        mySql = " INSERT INTO basedata "
        mySql = mySql & " (bd_gubun, bd_code, bd_code2, bd_myung, bd_dup) "
        mySql = mySql & " VALUES "
        mySql = mySql & " ('검사실결과코드등록', '1', 'C3825', 'HbA1c 결과', 1), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3061', 'HbA1c 결과', 2), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3062', 'HbA1c 결과', 3), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3063', 'HbA1c 결과', 4), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3064010','HbA1c 결과',  5), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3064020','HbA1c 결과', 6), "
        mySql = mySql & " ('검사실결과코드등록', '1', 'D3065', 'HbA1c 결과', 7) "
        My_EXECUTE(myCon, mySql, WSREC.DBDir)
    End Sub
End Class
