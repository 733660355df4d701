Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspModCommon.clsJiwon
Imports cspModCommon.modCommon
Imports cspModComRecord.modJeguptb
Imports cspModComSpread.modComSpread
Imports cspVarSetup
Imports cspModels
Imports cspModels.Cs2002
Imports cspModels.Cs2002.Models

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the 첩약 sheet with one row per undiscontinued ward herbal-decoction order for one
    ''' business unit and one day. Month tables are picked from the first six characters of Ymd, so
    ''' a Ymd of "20240315" reads jr202403 joined to jy202403.
    ''' </summary>
    Private Sub ChoepList(Saup As String, Ymd As String, Chart As String, Jinchal As String, StationSql As String)
        ' Clearing first means an empty result leaves the sheet empty rather than showing the
        ' previous search.
        sprList.Sheets("첩약").RowCount = 0

        Dim Sql As String
        Dim strTable As String = "jr" & Microsoft.VisualBasic.Left(Ymd, 6)
        Dim strJeTable As String = "jy" & Microsoft.VisualBasic.Left(Ymd, 6)
        Dim strDBName As String = modCommon.WSREC.MisDir & Saup
        Sql = " SELECT * "
        ' The correlated subquery takes the patient's most recent room record dated on or before
        ' Ymd, so a move later that day or afterwards does not change the room shown.
        Sql = Sql & " ,(SELECT bsh_bscode FROM " & modCommon.WSREC.DBDir & ".bsh WHERE bsh_chart = jr_chart AND bsh_ibymd <= '" & Ymd & "' AND bsh_ymd <= '" & Ymd & "' ORDER BY bsh_ymd DESC LIMIT 1) bscode "
        Sql = Sql & " FROM " & strTable
        Sql = Sql & " INNER JOIN " & strJeTable
        Sql = Sql & " ON jr_auto = jy_jrauto "
        Sql = Sql & " WHERE jr_saup = '" & Saup & "' "
        Sql = Sql & " AND jr_ymd = '" & Ymd & "' "
        Sql = Sql & " AND jr_weibgu = '1' "
        Sql = Sql & " AND jr_dc <> '1' "
        If Trim(Chart) <> "" Then
            Sql = Sql & " AND jr_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
        End If
        ' Val returns 0 for blank or non-numeric text, so the visit filter is only applied for a
        ' positive number.
        If Val(Jinchal) > 0 Then
            Sql = Sql & " AND jr_jinchal = '" & MySqlHelper.EscapeString(Jinchal) & "' "
        End If

        Sql = Sql & " AND jy_hcode = '03' "
        Sql = Sql & " AND jy_mcode = '40' "
        Sql = Sql & " AND jy_yscode = '첩약-병동' "
        ' When neither optOK nor optNo is checked, no jy_lilto filter is added and processed and
        ' unprocessed orders both appear.
        Select Case True
            Case optOK.Checked
                Sql = Sql & " AND jy_lilto = '2' "
            Case optNo.Checked
                Sql = Sql & " AND jy_lilto <> '2' "
        End Select

        Sql = Sql & " AND jy_dc <> '1' "

        If Trim(StationSql) <> "" Then
            ' HAVING is used because bscode is a select alias that WHERE cannot see; the first
            ' three characters of the room code are matched against the caller-built station list.
            Sql = Sql & " HAVING LEFT(bscode, 3) IN ( " & StationSql & " ) "
        End If

        ' Each sort option falls back to chart, jr_yuhyung, jr_jinchal so rows for one patient
        ' stay together; the default sorts by room first.
        Select Case True
            Case optChart.Checked
                Sql = Sql & " ORDER BY jr_chart, jr_yuhyung, jr_jinchal"
            Case optSuname.Checked
                Sql = Sql & " ORDER BY jr_suname, jr_chart, jr_yuhyung, jr_jinchal "
            Case Else
                Sql = Sql & " ORDER BY bscode ASC, jr_chart, jr_yuhyung, jr_jinchal "
        End Select

        Dim SqlDt As DataTable = My_SELECT(myCon, Sql, strDBName)

        If SqlDt.Rows.Count > 0 Then
            With sprList.Sheets("첩약")
                Dim Idx As Integer = -1
                .RowCount = SqlDt.Rows.Count

                For Each rowDt As DataRow In SqlDt.Rows
                    Dim CarInfo As JyStruct
                    With CarInfo
                        .Auto = rowDt("jy_auto")
                        .Saup = Saup
                        .Ymd = Ymd
                        .Jinchal = Trim(rowDt("jy_jinchal") & "")
                        .bsCode = Trim(rowDt("bscode") & "")
                        .Chart = Trim(rowDt("jr_chart") & "")
                        .Suname = Trim(rowDt("jr_suname") & "")
                        .birthday = Trim(rowDt("jr_birthday") & "")
                        .Sex = Trim(rowDt("jr_sex") & "")
                        ' Only the first three characters of AgeCalculate's result are passed to
                        ' Val, which keeps just the leading digits as the age.
                        .Age = Val(Microsoft.VisualBasic.Left(AgeCalculate(Ymd, .birthday), 3))

                        .ysCode = Trim(rowDt("jy_yscode") & "")
                        .Myung = Trim(rowDt("jy_myung") & "")
                        .ilto = rowDt("jy_ilto")
                        .Haesu = rowDt("jy_haesu")

                        .Yongbup = rowDt("jy_yongbup")
                        .lilto = rowDt("jy_lilto")
                    End With

                    Idx += 1
                    ' The whole record is kept in the first cell's Tag so the row's data travels
                    ' with the grid row.
                    .Cells(Idx, 0).Tag = CarInfo
                    .Cells(Idx, .Columns("C").Index).CellType = ChkCell
                    .Cells(Idx, .Columns("C").Index).Value = True

                    .Cells(Idx, .Columns("병실").Index).Value = CarInfo.bsCode
                    .Cells(Idx, .Columns("차트번호").Index).Value = CarInfo.Chart
                    .Cells(Idx, .Columns("수진자").Index).Value = CarInfo.Suname
                    .Cells(Idx, .Columns("성/나이").Index).Value = CarInfo.Sex & "/" & CarInfo.Age

                    .Cells(Idx, .Columns("코드").Index).Value = CarInfo.ysCode
                    .Cells(Idx, .Columns("명칭").Index).Value = CarInfo.Myung
                    .Cells(Idx, .Columns("일투").Index).Value = CarInfo.ilto
                    .Cells(Idx, .Columns("D").Index).Value = CarInfo.Haesu
                    .Cells(Idx, .Columns("처리").Index).CellType = imgCell
                    ' The 처리 column shows CheckImage only for jy_lilto = "2", the same value the
                    ' optOK filter selects.
                    .Cells(Idx, .Columns("처리").Index).Value = If(CarInfo.lilto = "2", CheckImage, Nothing)
                    .Cells(Idx, .Columns("용법").Index).Value = CarInfo.Yongbup
                Next

            End With
        End If
        SqlDt.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the 표지 sheet with one row per distinct order, netting out cancelled entries and
    ''' summarising each group's date range and total quantity. The local sprList shadows the form's
    ''' grid and points at the 표지 sheet.
    ''' </summary>
    Private Sub PyojiBarList(saup As String, bDong As String, sortType As String, PrintType As String, sChart As String, Optional stationSql As String = "")
        Dim sprList As FarPoint.Win.Spread.SheetView = Me.sprList.Sheets("표지")

        Dim Idx As Integer = -1
        Dim chart As String = ""
        sprList.RowCount = 0

        BarShow(Me.sprList, "조회 준비중...")
        Dim gdList As List(Of GdChJoin) = GdChRepository.FindList("01", Symd, EndDate, sChart, saup, stationSql)
        ' The key joins chart, code, daily dose, days and usage, so two orders group together only
        ' when all five match.
        Dim chKey = Function(chRow As Ch) String.Format("{0}/{1}/{2}/{3}/{4}", chRow.Chart, chRow.YsCode, chRow.Ilto, chRow.Haesu, chRow.Yongbup)

        ' Outage 0 and 1 rows are the orders to count; Outage 2 rows are amounts to subtract from
        ' them.
        Dim jusaCheckList = gdList.Where(Function(joinRow) (joinRow.Ch.Outage = 0 Or joinRow.Ch.Outage = 1)).ToList
        Dim jusaOutList = gdList.Where(Function(joinRow) joinRow.Ch.Outage = 2).ToList

        For Each row In jusaOutList
            Dim item = row.Ch
            Dim itemKey As String = chKey(item)
            ' Because Ilto and Haesu are part of the key and are reduced below, a row already
            ' reduced no longer matches that key, so a second identical Outage 2 entry reduces the
            ' next matching row instead.
            Dim findJusa = jusaCheckList.FirstOrDefault(Function(joinRow) chKey(joinRow.Ch) = itemKey)

            If findJusa IsNot Nothing Then
                ' Worked example: an order with Ilto 3 and Haesu 2 matched by an Outage 2 row with
                ' Ilto 3 and Haesu 2 becomes 0/0 and is dropped by the filter further down.
                findJusa.Ch.Haesu = (Val(findJusa.Ch.Haesu) - Val(item.Haesu)).ToString
                findJusa.Ch.Ilto = (Val(findJusa.Ch.Ilto) - Val(item.Ilto)).ToString
            End If
        Next

        Dim result = jusaCheckList.GroupBy(Function(joinRow) chKey(joinRow.Ch)).Select(Function(grp)
                                                                                          Dim grpList = grp.ToList
                                                                                          ' The newest entry by Ymd represents the group;
                                                                                          ' ChongTo is summed over every entry, and the
                                                                                          ' earliest and latest Ymd give the period shown.
                                                                                          Dim lastItem = grpList.OrderByDescending(Function(x) x.Ch.Ymd).First
                                                                                          Dim total = grpList.Sum(Function(x) CInt(x.Ch.ChongTo))
                                                                                          Dim minYmd = grpList.Min(Function(x) x.Ch.Ymd)
                                                                                          Dim maxYmd = grpList.Max(Function(x) x.Ch.Ymd)
                                                                                          Return New With {.Gc = lastItem, .StartYmd = minYmd, .EndYmd = maxYmd, .ChongTo = total}
                                                                                      End Function).ToList

        ' A group is kept when its newest entry still has positive days or positive daily dose
        ' after the subtractions.
        result = result.Where(Function(item) Val(item.Gc.Ch.Haesu) > 0 OrElse (Val(item.Gc.Ch.Ilto) > 0)).ToList

        For Each item In result
            Idx += 1
            With sprList
                .RowCount += 1

                Dim gdItem = item.Gc.Gd
                Dim chItem = item.Gc.Ch

                ' Patient columns are written only when the chart differs from the previous row's
                ' chart, so consecutive rows of one patient show the patient details once.
                If chart <> gdItem.Chart Then
                    CellX(sprList, Idx, "시작일자").Value = sFormat(item.StartYmd, "0000-00-00")
                    CellX(sprList, Idx, "종료일자").Value = sFormat(item.EndYmd, "0000-00-00")
                    ' A blank room code shows 미등록; otherwise characters 4 to 7 of the code are
                    ' shown followed by 호.
                    CellX(sprList, Idx, "병실").Value = If(Trim(gdItem.Bscode) = "", "미등록", Mid(gdItem.Bscode, 4, 4) & "호")
                    CellX(sprList, Idx, "수진자").Value = gdItem.Suname
                    CellX(sprList, Idx, "차트번호").Value = chItem.Chart

                    CellX(sprList, Idx, "성/나이").Value = String.Format("{0}/{1}", gdItem.Sex, gdItem.Nai)

                    chart = gdItem.Chart
                End If

                CellX(sprList, Idx, "C").CellType = New FarPoint.Win.Spread.CellType.CheckBoxCellType
                CellX(sprList, Idx, "C").Value = True

                CellX(sprList, Idx, "코드").Value = chItem.YsCode
                ' The 코드 Tag holds the Ch order and the 명칭 Tag holds the Gd record;
                ' PyojiSelectBarcodePrint reads the Gd back from 명칭.
                CellX(sprList, Idx, "코드").Tag = chItem
                CellX(sprList, Idx, "명칭").Value = chItem.Myung
                CellX(sprList, Idx, "명칭").Tag = gdItem
                CellX(sprList, Idx, "일투").Value = chItem.Ilto
                CellX(sprList, Idx, "D").Value = chItem.Haesu
                CellX(sprList, Idx, "총").Value = item.ChongTo
                CellX(sprList, Idx, "용법").Value = chItem.Yongbup
                CellX(sprList, Idx, "차트").Value = gdItem.Chart
            End With
        Next

        BarDispose()

    End Sub
    ''' <summary>
    ''' Prints a cover barcode for each checked patient on the 표지 sheet, using the first checked row
    ''' of each run of rows with the same chart.
    ''' </summary>
    Private Sub PyojiSelectBarcodePrint()
        Dim tepCode = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        ' The business code is the first two characters of the combo text and must be numeric
        ' before anything is printed.
        If Not IsNumeric(tepCode) Then
            Msg("사업자를 선택하세요.")
            Exit Sub
        End If

        If Msg("표지 바코드를 출력하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub

        Dim preChart As String = ""

        Dim cont As Boolean = False

        Dim fromType As FarPoint.Win.Spread.SheetView = Me.sprList.Sheets("표지")

        BarShow(Me.sprList, "출력 준비 중...")

        ' The top panel is disabled while DoEvents runs inside the loop, so filter controls cannot
        ' be changed mid-print.
        Me.pnlTop.Enabled = False

        With Me.sprList.Sheets("표지")
            Dim maxRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For Row As Integer = 0 To maxRow
                Application.DoEvents()
                If TypeOf .Cells(Row, 0).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                    ' Only rows whose first cell is a checked checkbox are printed.
                    If Not .Cells(Row, 0).Value Then Continue For

                    Dim gdItem As Gd = .Cells(Row, .Columns("명칭").Index).Tag

                    If TypeOf (gdItem) Is Gd Then
                        Dim xChart As String = CellX(fromType, Row, .Columns("차트").Index).Value
                        Select Case xChart
                            Case Is = Nothing
                            Case Else
                                Select Case Trim(preChart)
                                    ' A print is made only when the chart differs from the last
                                    ' printed chart, so further checked rows of the same patient
                                    ' are skipped.
                                    Case Is <> Trim(xChart)
                                        Dim nowStruct As New MixPrintRecord

                                        With nowStruct
                                            .Ymd = gdItem.Ymd
                                            .Chart = xChart
                                            .Suname = gdItem.Suname
                                            .Jinchal = gdItem.Jinchal
                                            .Sex = gdItem.Sex
                                            .Age = gdItem.Nai
                                            .bsCode = gdItem.Bscode

                                            .flCode = Trim(fromType.Cells(Row, fromType.Columns("코드").Index).Value)
                                            .flMyung = Trim(fromType.Cells(Row, fromType.Columns("명칭").Index).Value)
                                            .flAuto = 0
                                        End With

                                        ' cont keeps only the result of the last PyojiSelect call,
                                        ' and that value alone decides whether the completion
                                        ' message appears.
                                        cont = PyojiSelect(nowStruct, Row, xChart, Row, tepCode)

                                        preChart = xChart
                                End Select

                                BarValue(Row + 1, maxRow + 1, "출력 중...")
                        End Select
                    End If
                End If
            Next
        End With

        BarDispose()
        Me.pnlTop.Enabled = True

        ' The list is reloaded afterwards so it reflects the state after printing.
        ListLoad(0)

        If cont = True Then Msg("표지 바코드 출력을 완료하였습니다.")
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ListLoad(1)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ListLoad(0)
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        Me.txtChart.Text = ""
    End Sub

    Private Sub txtChart_ButtonCustom2Click(sender As Object, e As EventArgs) Handles txtChart.ButtonCustom2Click
        ' The search is started with the first eight characters of the box; the result is then
        ' read as a chart in positions 1 to 8 and a name from position 11, matching the "chart
        ' (name)" layout this box uses.
        Dim txtChart As String = Trim(Microsoft.VisualBasic.Left(Me.txtChart.Text, 8))

        Call DllReflection("pelnodexSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, "통합", txtChart)

        Dim chart As String = Mid(txtChart, 1, 8)

        If Trim(chart) <> "" Then
            Dim sname As String = Mid(txtChart, 11)

            Me.txtChart.Text = chart & " (" & sname & ")"
        End If
    End Sub

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        ' Enter key. A numeric entry is zero-padded to eight digits (for example "123" becomes
        ' "00000123") and looked up by chart; any other text is looked up by exact patient name.
        If e.KeyCode = 13 Then
            Dim chart As String = Trim(Microsoft.VisualBasic.Left(Me.txtChart.Text, 8))
            Dim sql As String = " SELECT wj_chart, wj_suname FROM wj"

            If IsNumeric(chart) Then
                chart = Format(Val(chart), "00000000")

                sql = sql + " WHERE wj_chart = '" + chart + "' "
            Else
                sql = sql + " WHERE wj_suname = '" + MySqlHelper.EscapeString(chart) + "' "
            End If

            Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

            ' No match leaves the box unchanged, one match fills it as "chart (name)", and several
            ' matches open the search dialog.
            If dt.Rows.Count = 0 Then
                dt = Nothing
            ElseIf dt.Rows.Count = 1 Then
                Me.txtChart.Text = Trim(dt.Rows(0)("wj_chart")) + " (" + Trim(dt.Rows(0)("wj_suname")) + ")"
            Else
                txtChart_ButtonCustom2Click(Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires the print permission, then routes to the printer for the active tab, passing False
    ''' for a first print.
    ''' </summary>
    Private Sub btnBarcode_Click(sender As Object, e As EventArgs) Handles btnBarcode.Click
        If Not AuthChk(CurrentUser, "수액바코드출력", "P", True) Then Exit Sub

        Select Case TabGubun
            Case SelectedTab.수액
                Call BarcodePrint(False)
            Case SelectedTab.투약
                Call ToyakBarcodePrint(False)
            Case SelectedTab.주사
                Call JusaBarcodePrint(False)
            Case SelectedTab.첩약
                Call CheopBarcodePrint(False)
            Case SelectedTab.약카드
                Call medicineCardPrint(False)
            Case SelectedTab.표지
                Call PyojiSelectBarcodePrint()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same permission and routing with True for a reprint; the 표지 tab calls the same
    ''' cover print with no reprint flag.
    ''' </summary>
    Private Sub btnReprint_Click(sender As Object, e As EventArgs) Handles btnReprint.Click
        If Not AuthChk(CurrentUser, "수액바코드출력", "P", True) Then Exit Sub

        Select Case TabGubun
            Case SelectedTab.수액
                Call BarcodePrint(True)
            Case SelectedTab.투약
                Call ToyakBarcodePrint(True)
            Case SelectedTab.주사
                Call JusaBarcodePrint(True)
            Case SelectedTab.첩약
                Call CheopBarcodePrint(True)
            Case SelectedTab.약카드
                Call medicineCardPrint(True)
            Case SelectedTab.표지
                Call PyojiSelectBarcodePrint()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Converts a hex string to bytes two characters at a time. Odd lengths get a leading "0", so
    ''' "ABC" becomes "0ABC" and yields bytes 0x0A and 0xBC; even lengths give Length / 2 bytes.
    ''' </summary>
    Private Function HexToByteArray(hex As String) As Byte()
        Dim n As Integer = hex.Length

        Dim tp As Integer = n \ 2
        If n Mod 2 = 0 Then
            tp -= 1
        Else
            hex = "0" & hex
        End If

        Dim bBuffer(tp) As Byte

        Dim k As Integer = 0

        For i = 0 To tp
            Dim s As String = hex.Substring(k, 2)
            bBuffer(i) = Convert.ToByte(s, 16)
            k += 2
        Next

        Return bBuffer
    End Function

    ''' <summary>
    ''' Builds an image from the embedded hex bytes through ImgLoad and returns Nothing if
    ''' conversion or loading throws.
    ''' </summary>
    Private Function GetMyImage() As Image
        Dim HexaString As String = "89504E470D0A1A0A0000000D49484452000000140000001408060000008D891D0D000000664944415478DA63601805C860EB33D9FF4A1B7D5030488C2CC3900D40C63071920DC3E71298C154318C244349B29918CB89711D7218127400210391639B6403D16313DD30B20D44C7248539BA027C86119D22D015E1328CAA6991D4E445FDAC4793C261F8020041ABD1AD3E9284850000000049454E44AE426082"

        Try
            Return ImgLoad(HexToByteArray(HexaString))
        Catch
            Return Nothing
        End Try
    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub
End Class
