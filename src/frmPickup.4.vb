' Loads dose-reduction rows from the jyreduce table and draws them under a "감량처방" group header in
' the pickup sheet, then merges the ward and chart cells of consecutive rows. It also handles bulk
' and single check toggling of the P/DCP columns, saving, printing and the filter controls.
' jyReduceChk fills a list of jyrData, and jyReduceShow writes those items from a running row
' counter that the caller owns. PickUpSave walks the sheet rows, saves each row through
' clsPA.JyPickupSave, and batches receipt keys per chart for clsPA.JrPickupSave.
' _searchRecord.DcPickup decides whether DCP or P is the pickup column, and FormLoadChk keeps the
' change handlers quiet until the form has loaded.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels.Jinryo
Imports cspModComSpread.modComSpread
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmPickup
    Inherits OfficeForm

    ''' <summary>
    ''' Appends to the caller's list one jyrData for each jyreduce row of this order (jyAuto) and
    ''' receipt (jrauto), in jyr_auto order. Rows whose reduced daily dose is not below the original
    ''' are skipped.
    ''' </summary>
    Private Sub jyReduceChk(ByVal jyAuto As Integer, ByVal ysCode As String, ByVal jyName As String, ByRef jyRDataList As List(Of jyrData), ByVal bsCode As String, ByVal Chart As String, ByVal SuName As String, ByVal Age As String, ByVal Gender As String, ByVal Churi As Integer, ByVal ListYmd As List(Of String), ByVal jrauto As Integer)
        ' jyAuto and jrauto are Integers, so only numbers are interpolated into the SQL text.
        Dim strSql As String = $" SELECT * FROM jyreduce WHERE jyr_jyauto = {jyAuto} AND jyr_jrauto = {jrauto} order by jyr_auto "
        Dim result As IEnumerable(Of JyReduce) = DpQuery(Of JyReduce)(myCon, strSql, Nothing, DBName)
        With result
            If .Count > 0 Then
                Dim jrData As jyrData
                For Each row In result
                    jrData = New jyrData
                    jrData.jyAuto = jyAuto
                    jrData.jyCode = ysCode
                    jrData.jyName = jyName
                    jrData.jyIlto = row.Ilto
                    jrData.jyHaesu = row.Haesu
                    jrData.jyYongbup = row.Yongbup
                    jrData.jyoilto = row.OIlto
                    jrData.jyoHaesu = row.OHaesu
                    jrData.jyoYongbup = row.OYongbup
                    ' With two or more dates the period is the string minimum and maximum joined
                    ' by "~". Otherwise it is the row's Ymd shown through the "0000-00-00" mask,
                    ' so an eight-digit yyyyMMdd value becomes yyyy-MM-dd.
                    jrData.jyYmd = If(ListYmd.Count > 1, ListYmd.Min() & "~" & ListYmd.Max(), Format(Val(row.Ymd), "0000-00-00"))
                    jrData.bsCode = bsCode
                    jrData.Chart = Chart
                    jrData.SuName = SuName
                    jrData.Age = Age
                    jrData.Gender = Gender
                    jrData.jyOrderday = row.Ymd
                    jrData.Churi = Churi
                    ' The check runs after the item is filled, so an unused item is simply
                    ' dropped. Example: OIlto 3 and Ilto 2 keep the row, and it later shows
                    ' 1.0000; OIlto 2 and Ilto 2 skip it.
                    If row.OIlto - row.Ilto <= 0 Then Continue For
                    jyRDataList.Add(jrData)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only the keys 0 to Count-1 are visited, so the caller's keys must be consecutive from 0; a
    ''' missing key is skipped and a key at or above Count is never shown. Rows is ByRef and, on
    ''' return, points at the first row after the last written entry.
    ''' </summary>
    Private Sub jyReduceShow(ByVal jyrListDic As Dictionary(Of Integer, List(Of jyrData)),
                             ByRef Rows As Integer, ByVal Gubun As String, Optional ByVal LastRow As Boolean = False)

        Dim sv As SheetView = spr_Pickup.Sheets(0)
        Dim preKey As String = ""
        Dim InKey As String
        Dim Color As Color
        '감량처방 Pickup용
        For i As Integer = 0 To jyrListDic.Count - 1
            If i = 0 Then
                ' The header goes below the last row with data, not at Rows, and it is written on
                ' the first pass even when key 0 is missing.
                WriteGroupHeader("감량처방", Color.Red, Color.FromArgb(252, 228, 214))
                Rows += 1
                ' The sheet grows in blocks of 500 rows so that later CellX writes stay in range.
                If sv.RowCount <= Rows Then sv.RowCount += 500
            End If
            If jyrListDic.ContainsKey(i) = False Then Continue For
            For Each ch As jyrData In jyrListDic.Item(i)
                CellX(sv, Rows, "병실").Value = ch.bsCode
                CellX(sv, Rows, "차트번호").Value = ch.Chart
                CellX(sv, Rows, "수진자").Value = ch.SuName
                CellX(sv, Rows, "성/나이").Value = ch.Gender & "/" & ch.Age
                CellX(sv, Rows, "코드").Value = ch.jyCode
                CellX(sv, Rows, "명칭").Value = ch.jyName
                CellX(sv, Rows, "D").Value = ""
                ' Shows how much the daily dose was reduced (original minus reduced) with four
                ' decimals.
                CellX(sv, Rows, "일투").Value = Format(ch.jyoilto - ch.jyIlto, "#,##0.0000")
                CellX(sv, Rows, "P").Value = ch.Churi
                CellX(sv, Rows, "P").Locked = True
                CellX(sv, Rows, "DCP").Value = ch.Churi
                CellX(sv, Rows, "DCP").Locked = True
                ' jyOrderday is expected as an eight-character yyyyMMdd string and is sliced into
                ' a dashed form.
                CellX(sv, Rows, "오더일자").Value = Strings.Left(ch.jyOrderday, 4) & "-" & Mid(ch.jyOrderday, 5, 2) & "-" & Mid(ch.jyOrderday, 7, 2)
                CellX(sv, Rows, "기간").Value = ch.jyYmd

                ' For Gubun "02", the row takes the color of the row just above the nearest
                ' reduction header found by searching upward. In this branch InKey is never
                ' assigned.
                If Gubun = "02" Then
                    For j As Integer = Rows To 0 Step -1
                        If CellX(sv, j, 0).BackColor = Color.FromArgb(252, 228, 214) Then
                            sv.Cells(Rows, 0, Rows, sv.ColumnCount - 1).BackColor = sv.Cells(j - 1, 0).BackColor
                            Exit For
                        End If
                    Next
                Else
                    InKey = ch.Chart & ch.bsCode
                    ' Color starts empty, so the first key change after row 0 paints white, the
                    ' next light pink, and so on, giving one band per chart and ward pair.
                    If Rows > 0 AndAlso preKey <> InKey Then
                        Color = IIf(Color = Drawing.Color.White, Drawing.Color.FromArgb(255, 225, 255), Drawing.Color.White)
                    End If
                    sv.Cells(Rows, 0, Rows, sv.ColumnCount - 1).BackColor = Color

                End If
                Rows += 1
                ' The next row is pre-painted with the current band color before the loop moves
                ' on.
                sv.Cells(Rows, 0, Rows, sv.ColumnCount - 1).BackColor = Color
                preKey = InKey
            Next
        Next
    End Sub
    ''' <summary>
    ''' Walks every row and compares its "ward|chart" key with the next row's; the last row compares
    ''' against "". At each change, columns 0 to 3 are merged vertically over the run. Example: rows
    ''' 0 to 2 share a key and row 3 differs; at i = 2 SpanCount is 3, rows 0 to 2 are merged, and
    ''' StartRow becomes 3. Blank rows share the key "|" and are merged as one run.
    ''' </summary>
    Friend Shared Sub SpreadSpanFromChart(ByVal sv As SheetView)
        Dim StartRow As Integer = 0    '시작줄
        Dim SpanCount As Integer = 0
        Dim Preset As String = ""
        Dim CurSet As String = ""

        ' The lambda reads and resets the enclosing StartRow and SpanCount, so the loop must move
        ' StartRow only after calling it.
        Dim ApplySpans = Sub()
                             '셀 병합
                             sv.AddSpanCell(StartRow, 0, SpanCount, 1)    '행, 열, 행수, 열수
                             sv.AddSpanCell(StartRow, 1, SpanCount, 1)    '차트번호별 병합
                             sv.AddSpanCell(StartRow, 2, SpanCount, 1)    '수진자
                             sv.AddSpanCell(StartRow, 3, SpanCount, 1)
                             SpanCount = 0
                         End Sub
        For i As Integer = 0 To sv.RowCount - 1
            Preset = $"{sv.Cells(i, sv.Columns("병실").Index).Value}|{sv.Cells(i, sv.Columns("차트번호").Index).Value}"
            CurSet = If(i = sv.RowCount - 1, "",
                $"{sv.Cells(i + 1, sv.Columns("병실").Index).Value}|{sv.Cells(i + 1, sv.Columns("차트번호").Index).Value}")
            SpanCount += 1
            If Preset <> CurSet Then
                ApplySpans()
                StartRow = i + 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets the pickup column (DCP in DC mode, else P) of every order row to value. With allRows
    ''' False, only rows still unprocessed as loaded (P tag 0) change; locked cells and dialysis
    ''' orders never do.
    ''' </summary>
    Private Sub FillColumns(ByVal value As Integer, ByVal allRows As Boolean)
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        Dim col As Integer = sv.Columns(If(_searchRecord.DcPickup, "DCP", "P")).Index
        For i As Integer = 0 To sv.RowCount - 1
            ' Only order rows carry a Jy object in the 구분 Tag; header and blank rows fail the cast
            ' and are skipped.
            Dim jyItem = TryCast(sv.Cells(i, sv.Columns("구분").Index).Tag, Jy)
            If jyItem Is Nothing OrElse sv.Cells(i, col).Locked Then Continue For
            If BaseListR.투석실.투석오더사용여부 AndAlso jyItem.Jgubun = "di" Then Continue For
            ' The P Tag holds the loaded processing state. Outside DC mode, a partial fill touches
            ' only rows whose tag is 0.
            If Not allRows AndAlso Not _searchRecord.DcPickup AndAlso Val(sv.Cells(i, sv.Columns("P").Index).Tag) <> 0 Then Continue For
            sv.Cells(i, col).Value = value
        Next
    End Sub

    ''' <summary>Writes a one-line group header spanning the sheet below its last row with data.</summary>
    Private Sub WriteGroupHeader(ByVal text As String, ByVal foreColor As Color, ByVal backColor As Color)
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        ' The header is placed from the sheet's own data, independent of any row counter a caller
        ' keeps, and the sheet grows by one row when needed.
        Dim row As Integer = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        If sv.RowCount <= row Then sv.RowCount = row + 1
        sv.AddSpanCell(row, 0, 1, sv.ColumnCount)
        With sv.Cells(row, 0, row, sv.ColumnCount - 1)
            .BackColor = backColor
            .ForeColor = foreColor
            .Locked = True
        End With
        sv.Cells(row, 0).Value = text
        sv.Cells(row, 0).Font = New Font("돋움", 10, FontStyle.Bold)
    End Sub

    ''' <summary>
    ''' Switches search, save, print and the DC and order-day checkboxes on or off together.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal [bool] As Boolean)
        btnSearch.Enabled = [bool]                      ''조회
        btnSave.Enabled = [bool]                        ''저장
        btnPrint.Enabled = [bool]                       ''인쇄
        chkDC.Enabled = [bool]                          ''DC구분
        chkOrderDay.Enabled = [bool]                    '조제일자
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        ListLoad()

    End Sub

    ''' <summary>
    ''' Needs aInsert "1" and a Yes answer. Each row's 오더일자 Tag holds strings of the form
    ''' "key,jrAuto,jyAuto". Each row is saved on its own through JyPickupSave. jr keys pile up in
    ''' dicJr while consecutive rows share a chart and are flushed when the chart changes and after
    ''' the loop. A chart that appears in separate runs is saved in separate batches. CurTime stamps
    ''' every save of one run.
    ''' </summary>
    Private Sub PickUpSave()
        If Trim(CurrentUser.aInsert) <> "1" Then
            Msg($"{CurrentUser.Name}님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                              $"권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("병동별 처리내역을 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then Exit Sub
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        If sv.RowCount = 0 Then Exit Sub

        Dim dicJr As New Dictionary(Of String, List(Of String))
        Dim pChart As String = ""
        Dim CurTime As String = Format(Date.Now, "yyyyMMddHHmmss")
        Panel_Show(Me, pnlSave, "데이터를 저장중 입니다.")
        For i As Integer = 0 To sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Station holds the chart-number cell, and the chart changes are detected from it.
            Dim Station = Trim(sv.Cells(i, sv.Columns("차트번호").Index).Value)
            Dim Name = Trim(sv.Cells(i, sv.Columns("수진자").Index).Value)
            Dim jyCode = Trim(sv.Cells(i, sv.Columns("코드").Index).Value)
            Dim jyOrderday = CType(sv.Cells(i, sv.Columns("오더일자").Index).Tag, List(Of String))
            ' Rows with no chart, name and code, such as group headers and padding, are skipped.
            If Station = "" AndAlso Name = "" AndAlso jyCode = "" Then Continue For

            Dim Churi As Integer
            ' In DC mode with ByEntryAlwaysShowDC False, every row is saved with Churi 1 whatever
            ' its check. Otherwise a row with an empty pickup cell is not saved, and a cell value
            ' of 2 forces Churi 2.
            If chkDC.Checked = True AndAlso WSREC.ByEntryAlwaysShowDC = False Then
                Churi = 1
            Else
                Dim pTag = sv.Cells(i, sv.Columns(If(chkDC.Checked, "DCP", "P")).Index).Value
                If pTag Is Nothing OrElse String.IsNullOrEmpty(pTag.ToString()) Then Continue For
                Churi = If(Trim(sv.Cells(i, sv.Columns(If(chkDC.Checked, "DCP", "P")).Index).Value) = True, 1, 0)
                If Val(pTag) = 2 Then Churi = 2
            End If

            Dim dicJy As New Dictionary(Of String, List(Of String))
            Dim jrhChk As Integer
            ' Outside DC mode jrhChk is never assigned and stays 0. A DCP value of "1" also sets
            ' _searchRecord.DcPickup, which then goes to JyPickupSave for this row and every later
            ' one.
            If chkDC.Checked Then
                If CellX(sv, i, "DCP").Value = "1" Then
                    _searchRecord.DcPickup = True
                    jrhChk = 1
                Else
                    jrhChk = 0
                End If
            End If
            Panel_Loading(pnlSave, $"{Name}({Station})님" & vbCrLf & "데이터를 저장중 입니다.")
            ' A new chart flushes the pending receipt keys of the previous chart before any keys
            ' of this row are added.
            If pChart <> "" AndAlso pChart <> Station Then
                clsPA.JrPickupSave(Hanbang, DBName, dicJr, pChart, CurrentUser.ID, CurTime)
                dicJr.Clear()
            End If
            ' pChart is set before the Tag check, so rows without order data still count toward
            ' detecting a chart change.
            pChart = Station
            ''Table : JyHist
            If jyOrderday IsNot Nothing Then
                For k As Integer = 0 To jyOrderday.Count - 1
                    ' Example: "12345678,15,42" gives the keys "jr123456" and "jy123456", with
                    ' Jrauto 15 and Jyauto 42.
                    Dim str() = Split(jyOrderday(k), ",")
                    Dim jrKey = "jr" & Strings.Left(str(0), 6)
                    Dim jyKey = "jy" & Strings.Left(str(0), 6)
                    Dim Jrauto As Integer = CInt(Val(str(1)))    ''jrAuto
                    Dim Jyauto As Integer = CInt(Val(str(2)))    ''jyAuto
                    ' The lists hold strings, so the Integer ids are stored and compared in string
                    ' form, and each id appears once per key.
                    If dicJr.Keys.Contains(jrKey) = True Then
                        Dim jrList = dicJr.Item(jrKey)
                        If jrList.Contains(Jrauto) = False Then
                            jrList.Add(Jrauto)
                            dicJr.Item(jrKey) = jrList
                        End If
                    Else
                        Dim jrList As New List(Of String)
                        jrList.Add(Jrauto)
                        dicJr.Add(jrKey, jrList)
                    End If

                    ' dicJy is created anew for each row, so it only ever holds that row's order
                    ' ids.
                    If dicJy.Keys.Contains(jyKey) = True Then
                        Dim jyList = dicJy.Item(jyKey)
                        If jyList.Contains(Jyauto) = False Then
                            jyList.Add(Jyauto)
                            dicJy.Item(jyKey) = jyList
                        End If
                    Else
                        Dim jrList As New List(Of String)
                        jrList.Add(Jyauto)
                        dicJy.Add(jyKey, jrList)
                    End If
                Next
                clsPA.JyPickupSave(Hanbang, DBName, Station, jyCode, dicJy, Churi, CurrentUser.ID, CurTime, _searchRecord.DcPickup, jrhChk)
            Else
                Continue For
            End If
        Next
        ' Saves the last chart's batch, which the change check inside the loop never reaches.
        clsPA.JrPickupSave(Hanbang, DBName, dicJr, pChart, CurrentUser.ID, CurTime)
        sv = Nothing
        Panel_Hide(pnlSave)
        Msg("병동별 처리내역 저장을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
        ' Reloads the list so that the sheet shows the state just saved.
        ListLoad()
    End Sub
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' PickUpSave runs through Transaction on the shared myCon connection.
        Transaction(myCon, AddressOf PickUpSave)

    End Sub

    ''' <summary>
    ''' Returns "전체" unless a bsbase row with bsb_index '2' matches the station, in which case it
    ''' returns the first match's trimmed name; a Nothing station is searched as "".
    ''' </summary>
    Private Function StationNameSeek(ByVal Station As String) As Object
        Dim Query As String = ""
        Dim dTable As DataTable

        StationNameSeek = "전체"
        Query = " SELECT bsb_stationname FROM bsbase "
        Query = Query & " WHERE bsb_index = '2' "
        Query = Query & " AND bsb_station = '" & MySqlHelper.EscapeString(If(Station, "")) & "' "

        dTable = My_SELECT(myCon, Query, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            StationNameSeek = Trim(dTable.Rows(0)("bsb_stationname") & "")
        End If

        dTable.Dispose()
        dTable = Nothing
    End Function

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        If Trim(CurrentUser.aPrint) <> "1" Then
            Msg($"{CurrentUser.Name}님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                              $"권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim pStr As String, mHead As String, fHead As String
        Dim HeadStr As String = ""
        Dim PSymd As String = ""

        ' Symd and Eymd are expected as eight-digit numbers and are shown as "0000년 00월 00일"
        ' joined by "~".
        PSymd = Format(Val(_searchRecord.Symd), "0000년 00월 00일") & "~" & Format(Val(_searchRecord.Eymd), "0000년 00월 00일")

        ' FarPoint header codes: /c, /l and /r align; /fn, /fz, /fb, /fi, /fu and /fk set font
        ' name, size, bold, italic, underline and strikeout; /fs1 stores the font as font 1 and
        ' /f1 recalls it; /n breaks the line; /p and /pc give the page number and page count.
        pStr = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
        mHead = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

        Dim Title As String = "병동별 PICKUP"
        If _searchRecord.DcPickup Then Title &= "[DC리스트]"
        HeadStr = pStr & "/f1" & Title & "/n /n"

        Dim WardName As String = ""
        ' A numeric station uses the combo's text; any other value is looked up through
        ' StationNameSeek.
        If Val(_searchRecord.Station) > 0 Then
            WardName = cmbWard.Text
        Else
            WardName = StationNameSeek(_searchRecord.Station)
        End If
        fHead = mHead & "/f2/l출력일자 : " & Format(Date.Now, "yyyy-MM-dd") & "/c기간 : " & PSymd & "    사업자 : " & Saup & "    병동 : " & WardName & "    처리여부 : " & _searchRecord.ChkGubun & "/rPage: /p///pc /n"

        With spr_Pickup.Sheets(0).PrintInfo
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .Orientation = PrintOrientation.Landscape
            .ShowRowHeader = PrintHeader.Show
            Dim smartPrintRulesCollection As SmartPrintRulesCollection = New SmartPrintRulesCollection()
            ' Smart print may shrink the sheet from scale 1 down to 0.3 in 0.01 steps to fit one
            ' page wide, with up to 1000 pages tall.
            smartPrintRulesCollection.Add(New ScaleRule(ResetOption.All, 1, 0.3F, 0.01F))
            .SmartPrintRules = smartPrintRulesCollection
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            .ShowGrid = True
            .ShowShadows = False
            .Header = HeadStr & fHead
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 10
            .Margin.Bottom = 10
        End With

        spr_Pickup.SafePrint(spr_Pickup, 0)

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A right click on the P header offers 1 check unprocessed, 2 clear unprocessed, or 3 clear
    ''' all rows. A right click on a cell opens the DC menu in DC mode, or the pickup menu when
    ''' IsBlockedSpread is true. A left click on a header toggles it.
    ''' </summary>
    Private Sub spr_Pickup_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_Pickup.CellClick
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader Then  ''체크 모두 체크 모두 체크 취소
                If e.Column = sv.Columns("P").Index Then
                    Select Case MyMsg("일괄 체크구분을 선택하세요.", "전체선택", "미처리취소", "전체취소", 1, "가온 시스템")
                        Case 1
                            FillColumns(1, False)
                        Case 2
                            FillColumns(0, False)
                        Case 3
                            FillColumns(0, True)
                    End Select
                End If
            Else  ''체크 단일 체크 단일체크취소
                If IsBlockedSpread(spr_Pickup, 0) Then
                    If _searchRecord.DcPickup Then
                        ctmsDC.Show(Cursor.Position)
                    Else
                        ctmsPickup.Show(Cursor.Position)
                    End If
                Else
                    If _searchRecord.DcPickup Then
                        ctmsDC.Show(Cursor.Position)
                    End If
                End If
            End If
        ElseIf e.ColumnHeader Then
            Select Case e.Column
                Case sv.Columns("P").Index
                    ' The header Tag flips between "" and "1". The first click stores "1" and
                    ' fills 1; the next stores "" and, since Val("") is 0, fills 0. Either header
                    ' fills the column chosen by DcPickup.
                    Dim Gubun As String = IIf(Trim(sv.ColumnHeader.Cells(0, sv.Columns("P").Index).Tag) = "", "1", "")
                    sv.ColumnHeader.Cells(0, sv.Columns("P").Index).Tag = Gubun
                    FillColumns(CInt(Val(Gubun)), False)


                Case sv.Columns("DCP").Index
                    Dim Gubun As String = IIf(Trim(sv.ColumnHeader.Cells(0, sv.Columns("DCP").Index).Tag) = "", "1", "")
                    sv.ColumnHeader.Cells(0, sv.Columns("DCP").Index).Tag = Gubun
                    FillColumns(CInt(Val(Gubun)), False)
            End Select
        End If
    End Sub


    ''' <summary>
    ''' When dialysis orders are enabled, clicking P on a dialysis order ("di") shows a toast and
    ''' puts the cell back to the order's Bs value.
    ''' </summary>
    Private Sub spr_Pickup_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles spr_Pickup.ButtonClicked
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        If TypeOf sv.Cells(e.Row, sv.Columns("구분").Index).Tag Is Jy Then
            Dim jyItem As Jy = CType(sv.Cells(e.Row, sv.Columns("구분").Index).Tag, cspModels.Jinryo.Jy)
            Dim fMsg = Sub()
                           ToastNotification.Show(spr_Pickup, "투석실 처방은 병동에서 처리할 수 없습니다..!!", eToastPosition.MiddleCenter)
                       End Sub
            Dim bDialSm As Boolean = BaseListR.투석실.투석오더사용여부 AndAlso jyItem.Jgubun = "di"
            If e.Column = sv.Columns("P").Index Then
                If bDialSm Then
                    fMsg()
                    sv.Cells(e.Row, sv.Columns("P").Index).Value = jyItem.Bs
                End If
            End If
        End If
    End Sub
    Private Sub chkDC_CheckedChanged(sender As Object, e As EventArgs) Handles chkDC.CheckedChanged
        ' FormLoadChk stays False during form setup, so setting the checkbox from code then does
        ' not trigger a reload.
        If FormLoadChk = False Then Exit Sub
        ListLoad()
    End Sub
    ''' <summary>
    ''' Stores the order-day choice as "1" or "0" in the user settings, so it is kept across
    ''' sessions, then reloads.
    ''' </summary>
    Private Sub chkOrderDay_CheckedChanged(sender As Object, e As EventArgs) Handles chkOrderDay.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        EndDateInput.Enabled = True
        Dim cset = New My.MySettings()
        cset.BatchPickupOrderDay = IIf(chkOrderDay.Checked, "1", "0")
        cset.Save()
        ListLoad()
    End Sub

    ''' <summary>
    ''' Sets the end date from the start date, counting the start day itself. Example: starting on
    ''' the 15th, 7 days ends on the 21st and 1 month ends on the 14th of the next month.
    ''' </summary>
    Private Sub btn1Day_Click(sender As Object, e As EventArgs) Handles btn1Month.Click, btn7Day.Click, btn1Day.Click
        Select Case sender.Name
            Case btn1Day.Name
                EndDateInput.Value = dtiSymd.Value
            Case btn7Day.Name
                EndDateInput.Value = dtiSymd.Value.AddDays(6)
            Case btn1Month.Name
                EndDateInput.Value = dtiSymd.Value.AddMonths(1).AddDays(-1)

        End Select

    End Sub

    ''' <summary>
    ''' With Subitem True, the "all" box (chkType0) is checked only when none of boxes 1 to 6 is
    ''' checked. Otherwise, checking "all" clears boxes 1 to 6, while unchecking it changes nothing.
    ''' </summary>
    Private Sub ChkTypeEvent(Optional Subitem As Boolean = False) 'chk전체
        Dim chkArr As CheckBoxX() = {chkType1, chkType2, chkType3, chkType4, chkType5, chkType6}
        If Subitem Then
            Dim Type0 = True
            For i As Integer = 0 To UBound(chkArr)
                If chkArr(i).Checked Then
                    Type0 = False
                    Exit For
                End If
            Next
            chkType0.Checked = Type0
        Else
            Dim chk = If(chkType0.Checked, False, True)
            If chk = False Then
                For i As Integer = 0 To UBound(chkArr)
                    chkArr(i).Checked = chk
                Next
            End If
        End If
    End Sub
    Private Sub chkType0_CheckedChanged(sender As Object, e As EventArgs) Handles chkType0.CheckedChanged
        If FormLoadChk = False Then Exit Sub

        ' Only a change made by the user on the focused box is handled. This way, the changes
        ' ChkTypeEvent makes from code on other boxes do not call it again.
        If sender.Focused = False Then Exit Sub

        ChkTypeEvent()    ''Chk전체

    End Sub
    Private Sub chkType6_CheckedChanged(sender As Object, e As EventArgs) Handles chkType1.CheckedChanged, chkType2.CheckedChanged _
            , chkType3.CheckedChanged, chkType4.CheckedChanged, chkType5.CheckedChanged, chkType6.CheckedChanged
        If FormLoadChk = False Then Exit Sub

        If sender.Focused = False Then Exit Sub

        ChkTypeEvent(True)    '' chk아이템선택

    End Sub

    ''' <summary>
    ''' Writes the code and its name from dcIndexNameSeek into D/C for every row that is selected in
    ''' the active column.
    ''' </summary>
    Private Sub Set_DC(DcIndex As String)
        Dim sv As SheetView = spr_Pickup.Sheets(0)
        For i As Integer = 0 To sv.RowCount - 1
            If sv.IsSelected(i, sv.ActiveColumnIndex) = True Then
                sv.Cells(i, sv.Columns("D/C").Index).Value = DcIndex & " " & dcIndexNameSeek(DcIndex)
            End If
        Next
        sv = Nothing
    End Sub

    ''' <summary>
    ''' The menu items map to DC codes: 미처리 0, DC처방 1, 처방착오 2.
    ''' </summary>
    Private Sub 미처리_Click(sender As Object, e As EventArgs) Handles 미처리.Click, DC처방.Click, 처방착오.Click

        Select Case sender.Name
            Case 미처리.Name
                Set_DC("0")
            Case DC처방.Name
                Set_DC("1")
            Case 처방착오.Name
                Set_DC("2")
        End Select
    End Sub


End Class
