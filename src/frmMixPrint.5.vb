' Builds a per-visit list on the second sheet of sprList for one business unit and one day. It
' runs a single query, then hands each distinct visit to ToyakBarRead. After each call the loop
' finds the last filled row and draws a blue separator under it. The query has two shapes, chosen
' by VisitKind. For "1" it joins jrTbl with the it and ich tables and keeps only current stays.
' Otherwise it reads jrTbl rows where jr_weibgu is '2'. When stabList's tab index 4 is selected,
' JyTbl is joined and jy_orderday replaces jr_ymd as the date filter.
Option Explicit On

Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub ToyakBarList(ByVal Saup As String, ByVal Ymd As String, ByVal Jin As String, ByVal bDong As String _
                             , ByVal sortType As String _
                             , ByVal PrintType As String _
                             , ByVal DBName As String, ByVal jrTbl As String, ByVal JyTbl As String _
                             , ByVal sChart As String _
                             , Optional ByVal stationSql As String = "")

        Dim i As Integer
        Dim j As Integer
        Dim nRow As Integer = 0
        Dim lastRow As Integer

        Dim UserInfo As ToyakListRecord = Nothing
        Dim pDr As DataRow
        Dim pDt As DataTable

        Dim sSql As String
        Dim sTemp As String
        Dim sKey As String
        Dim sSuroMemo As String
        Dim sSuroDrName As String
        Dim TmpSaup As String
        Dim tmpChart As String
        Dim TmpYuhyung As String
        Dim TmpJinchal As String
        Dim TmpYmd As String

        ' If(x, "") turns Nothing into an empty string before escaping, so the quoted literals
        ' below never receive Nothing.
        Dim saupSql As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Saup, ""))
        Dim ymdSql As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Ymd, ""))
        Dim chartSql As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(sChart, ""))

        Dim Pre_Key As String = ""
        ' Selecting tab index 4 switches both query shapes to the JyTbl join and the order-day
        ' filter.
        Dim bOrderList As Boolean = If(stabList.SelectedTabIndex = 4, True, False)
        Dim iRow As Integer
        Dim nSeq As Integer

        ' Sheet 1 is emptied first, so the last-non-empty-row checks in the loop only see rows
        ' added by this run.
        sprList.Sheets(1).RowCount = 0
        Application.DoEvents()

        ToyakLocal = clientSetupRead("0002", "99")

        BarShow(sprList, "조회 준비중...")

        If Trim(VisitKind) = "1" Then

            sSql = $" SELECT jr_auto, jr_chart, it_fymd, it_ibymd, it_teymd, it_gubun, jr_yuhyung, jr_jinchal, jr_suname, jr_birthday, jr_sex, jr_age, ch_jabo FROM {jrTbl}, " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "

            If bOrderList = True Then
                sSql = sSql & $", {JyTbl}"
            End If

            sSql = sSql & " WHERE it_chart = ch_chart "
            sSql = sSql & " AND jr_saup = '" & saupSql & "' "

            If bOrderList = True Then
                sSql = sSql & " AND jr_auto = jy_jrauto "
            End If

            sSql = sSql & " AND it_ibymd = ch_ibymd "
            sSql = sSql & " AND it_chart = jr_chart "
            sSql = sSql & " AND jr_weibgu = '1' "

            If bOrderList = True Then
                sSql = sSql & " AND jy_orderday = '" & ymdSql & "' "
            Else
                sSql = sSql & " AND jr_ymd = '" & ymdSql & "' "
            End If

            ' Date strings are compared as text, so they must share one fixed-width format. A stay
            ' with it_gubun other than '2' qualifies when admitted on or before Ymd and its ch
            ' record has no end date and ch_gubun below '1'. A stay with it_gubun '2' qualifies
            ' only when Ymd falls between it_ibymd and it_teymd inclusive.
            sSql = sSql & " AND (( it_gubun <> '2' AND it_ibymd <= '" & ymdSql & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
            sSql = sSql & " OR ( it_gubun = '2' AND it_ibymd <= '" & ymdSql & "' AND it_teymd >= '" & ymdSql & "' )) "

            If Trim(stationSql) <> "" Then
                ' stationSql is inserted as given, so the caller supplies an already quoted,
                ' comma-separated list.
                sSql = sSql & " AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
            End If

            sSql = sSql & " AND ch_kwamok < '80' "

            If Trim(sChart) <> "" Then
                sSql = sSql & " AND jr_chart = '" & chartSql & "' "
            End If

            sSql = sSql & " AND jr_dc <> '1' "

            ' Only "1" and "2" pick a special order. Any other value, including empty, sorts by
            ' it_bscode. In the second branch, that fallback matches "1".
            Select Case Trim(sortType)
                Case "1"
                    sSql = sSql & " ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    sSql = sSql & " ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC"
                Case Else
                    sSql = sSql & " ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        Else

            sSql = " SELECT * FROM " & jrTbl & " "

            If bOrderList = True Then
                sSql = sSql & $", {JyTbl}"
            End If

            sSql = sSql & " WHERE jr_saup = '" & saupSql & "' "

            sSql = sSql & " AND jr_weibgu = '2' "

            If bOrderList = True Then
                sSql = sSql & " AND jr_auto = jy_jrauto AND jy_orderday = '" & ymdSql & "' "
            Else
                sSql = sSql & " AND jr_ymd = '" & ymdSql & "' "
            End If

            If Trim(sChart) <> "" Then
                sSql = sSql & " AND jr_chart = '" & chartSql & "' "
            End If

            sSql = sSql & " AND jr_dc <> '1' "

            Select Case Trim(sortType)
                Case "1"
                    sSql = sSql & " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    sSql = sSql & " ORDER BY jr_suname ASC, jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    sSql = sSql & " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select

        End If

        pDt = My_SELECT(myCon, sSql, DBName)
        ' With no rows, the progress bar is closed and the sheet stays empty.
        If pDt.Rows.Count = 0 Then
            pDt = Nothing
            BarDispose()
            Exit Sub
        End If

        nRow = pDt.Rows.Count

        For Each pDr In pDt.Rows

            Application.DoEvents()
            i = i + 1

            ' Fields are refilled on every pass, and the admission fields are reset to blanks or
            ' "0", so values from a previous row never leak into a non-"1" VisitKind row.
            UserInfo.jrAuto = CDbl(pDr("jr_auto"))
            UserInfo.Saup = Trim(Saup)
            ' Concatenating with "" turns a DBNull column into an empty string before Trim.
            UserInfo.Chart = Trim(pDr("jr_chart") & "")
            UserInfo.oConsult = CStr(False)
            UserInfo.FIbymd = ""
            UserInfo.Ibymd = ""
            UserInfo.Teymd = ""
            UserInfo.Gubun = "0"
            UserInfo.Jabo = "0"
            UserInfo.bsCode = ""
            UserInfo.Yuhyung = Trim(pDr("jr_yuhyung") & "")
            UserInfo.Jinchal = Trim(pDr("jr_jinchal") & "")
            If Trim(VisitKind) = "1" Then
                UserInfo.FIbymd = Trim(pDr("it_fymd") & "")
                UserInfo.Ibymd = Trim(pDr("it_ibymd") & "")
                UserInfo.Teymd = Trim(pDr("it_teymd") & "")
                UserInfo.Gubun = Trim(pDr("it_gubun") & "")
                UserInfo.Jabo = Trim(pDr("ch_jabo") & "")
                ' UserInfo.bsCode is passed into IbwonJinchal together with the chart and
                ' admission date for this row.
                Call IbwonJinchal(UserInfo.Chart, UserInfo.Ibymd, Ymd, UserInfo.bsCode, "")
                ' This is a text comparison, so "" and "0" pass and "1" or "2" do not.
                If Trim(UserInfo.Jabo) < "1" Then
                    UserInfo.oConsult = CStr(ConsultExist(UserInfo.Saup, "1", UserInfo.Chart, UserInfo.Yuhyung, UserInfo.Jinchal, Ymd, UserInfo.Ibymd, "", ""))
                End If
            End If
            UserInfo.Ymd = Ymd
            UserInfo.Suname = Trim(pDr("jr_suname") & "")
            sTemp = Trim(pDr("jr_birthday") & "")
            UserInfo.Sex = Trim(pDr("jr_sex") & "")
            UserInfo.Age = Trim(pDr("jr_age") & "")

            TmpSaup = UserInfo.Saup
            tmpChart = UserInfo.Chart
            TmpYuhyung = UserInfo.Yuhyung
            TmpJinchal = UserInfo.Jinchal
            TmpYmd = UserInfo.Ymd

            ' The key joins business unit, chart, yuhyung, jinchal and date. It detects repeats of
            ' the same visit, such as several JyTbl rows joined to one jrTbl row.
            sKey = TmpSaup & tmpChart & TmpYuhyung & TmpJinchal & TmpYmd

            ' Only a key change triggers ToyakBarRead, so adjacent duplicate rows add nothing to
            ' the sheet. The ORDER BY clauses put chart, yuhyung and jinchal last, which keeps
            ' such duplicates adjacent.
            If Trim(Pre_Key) <> Trim(sKey) Then
                Call ToyakBarRead(DBName, JyTbl, Ymd, UserInfo, PrintType, Jin, bOrderList)

                Pre_Key = Trim(sKey)
            End If

            With sprList.Sheets(1)

                ' GetLastNonEmptyRow returns -1 on an empty sheet, which makes lastRow 0 and skips
                ' the border. With five filled rows, lastRow is 5 and row index 4 gets the border.
                lastRow = sprList.Sheets(1).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If lastRow > 0 Then

                    ' iRow counts passes that found data. Once it reaches nRow - 1 the separator
                    ' is skipped, because the closing block below styles the final row. With nRow
                    ' = 3 and data from the first pass on, passes 0 and 1 draw separators and pass
                    ' 2 does not.
                    If iRow < nRow - 1 Then
                        For nSeq = 0 To .ColumnCount - 1
                            ' The 성나이 column also gets a right-hand line, while every other column
                            ' gets only the bottom line.
                            If nSeq = .Columns("성나이").Index Then
                                .CellX(lastRow - 1, nSeq).Border = New LineBorder(Color.Blue, 1, False, False, True, True)
                            Else
                                .CellX(lastRow - 1, nSeq).Border = New LineBorder(Color.Blue, 1, False, False, False, True)
                            End If
                        Next
                    End If
                    iRow = iRow + 1

                End If
            End With

            Call BarValue(i, nRow, "조회 중...")

        Next

        With sprList.Sheets(1)
            ' RowCount is cut to the filled rows, so empty trailing rows are dropped from the
            ' sheet.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            If .RowCount > 0 Then
                For nSeq = 0 To .ColumnCount - 1
                    If nSeq = .Columns("성나이").Index Then
                        ' The final row keeps only the right line on 성나이 and loses the bottom
                        ' separator.
                        .CellX(.RowCount - 1, nSeq).Border = New LineBorder(Color.Blue, 1, False, False, True, False)
                    Else
                        .CellX(.RowCount - 1, nSeq).Border = New LineBorder(Color.Blue, 1, False, False, False, False)
                    End If
                Next
            End If
        End With

        Call BarDispose()
        pDt = Nothing

    End Sub

End Class
