' Fills three sheets of sprData2 (medication and injection, PRN orders, lab records) for one
' KardexRec over the range from dteSymd to EndDateEdit. Each loader fetches rows from a
' repository, clears its sheet and writes cells row by row. All three share WriteYmdToCell, which
' prints a date only on the first row of each run of equal dates by carrying the last date in a
' ByRef variable. ToyakLoad and LabLoad grow the sheet in steps of 100 rows and pass the shared
' row counter to yhHeaderSetting before each item. Both then trim the sheet to its last non-empty
' row. LabLoad also reads per-month sub-result tables and uses getGdDataByGdAuto and GetLabResult
' to mark abnormal values.
Option Explicit On
Imports ComPublic
Imports cspModels
Imports cspModels.Cs2002
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread
Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IPublicMainBy

    ''' <summary>
    ''' Writes a header row each time Hcode changes, then one detail row per item, so the row index
    ''' runs ahead of the item index.
    ''' </summary>
    Private Sub ToyakLoad(ByVal kR As KardexRec)
        Dim sh1 As SheetView = sprData2.Sheets("투약_주사기록")

        Dim listToyak As List(Of cspModCommon.JyModel) = JyRepositoryP.GetToyaks(kR, dteSymd.DateTime, EndDateEdit.DateTime)

        sh1.RowCount = 0

        ' An empty result leaves the sheet cleared to zero rows.
        If listToyak.Count = 0 Then Return

        ' Computes hanbang from Saup once per item, so the sort and the loop do not call
        ' GetHanbangBySaup again.
        Dim listToyakMapped = From s In listToyak
                              Let hanbang = modCommon.GetHanbangBySaup(s.Saup)
                              Select (hanbang, s.Auto, s.Ymd, s.Yscode, s.Myung, s.Ilto, s.Haesu,
                                      s.Hcode, s.Mcode, s.Dup, s.Yongbup, s.Chamgo, s.Orderday)
        ' The query already captured the list object as its source, so clearing this variable does
        ' not empty the mapped results.
        listToyak = Nothing

        ' Newest date first. Within a date, when Hanlocalyn is True, sorting by Not hanbang puts
        ' hanbang items (key False) first. Otherwise non-hanbang items come first. Ties are then
        ' broken by Hcode, Mcode and Dup.
        Dim listToyakOrdered = (From x In listToyakMapped
                                Order By x.Ymd Descending, If(WSREC.Hanlocalyn, Not x.hanbang, x.hanbang), x.Hcode, x.Mcode, x.Dup).ToList

        Dim row As Integer = -1
        Dim svYmd As String = Nothing
        ' True only when the list mixes hanbang and non-hanbang items.
        Dim hanExist = listToyakOrdered.Any(Function(x) x.hanbang) AndAlso listToyakOrdered.Any(Function(x) Not x.hanbang)
        Dim svToyakKind As String = ""
        Dim presentRowIndex As Integer = -1
        ' Header rows can push the row index past this preset count, which is why each write
        ' checks the bound and grows by 100; the final trim removes the surplus.
        sh1.RowCount = listToyakOrdered.Count
        For Each item In listToyakOrdered

            yhHeaderSetting(hanExist, presentRowIndex, item.hanbang, sh1, row)

            Dim rIpsil As String
            Dim rYongbup As String

            ' svToyakKind is not reset when the date changes, so a new date with the same Hcode
            ' gets no new header. Hcodes other than "03" and "04" only update svToyakKind.
            If svToyakKind <> item.Hcode Then
                If item.Hcode = "03" Then
                    row += 1
                    If row >= sh1.RowCount Then sh1.RowCount += 100

                    WriteYmdToCell(sh1, row, item.Ymd, svYmd)
                    CellX(sh1, row, "명칭").Value = If(item.hanbang, "투약", "Medicine")
                    ' The colour spans columns 1 to ColumnCount-2, leaving the first and last
                    ' columns unshaded.
                    CellX(sh1, row, 1, row, sh1.ColumnCount - 2).BackColor = Color.FromArgb(192, 255, 255)
                ElseIf item.Hcode = "04" Then
                    row += 1
                    If row >= sh1.RowCount Then sh1.RowCount += 100

                    WriteYmdToCell(sh1, row, item.Ymd, svYmd)
                    CellX(sh1, row, "명칭").Value = If(item.hanbang, "침술", "Injection")
                    CellX(sh1, row, 1, row, sh1.ColumnCount - 2).BackColor = Color.FromArgb(243, 198, 165)
                End If
                svToyakKind = item.Hcode
            End If

            rIpsil = Nothing
            rYongbup = Nothing

            If item.Hcode = "03" Then                          '투약
                ' The usage code is looked up with the prefix "13". Injection rows show Yongbup as
                ' stored.
                rYongbup = YongbupNameSeek1("13" & item.Yongbup)
                If item.hanbang = False Then
                    ' "PO" is written only for non-hanbang medicine whose Mcode is "10"; every
                    ' other case leaves R empty.
                    If item.Mcode = "10" Then
                        rIpsil = "PO"
                    End If
                End If
            ElseIf item.Hcode = "04" Then                          '침술
                rYongbup = item.Yongbup
            End If

            row += 1
            If row >= sh1.RowCount Then sh1.RowCount += 100

            WriteYmdToCell(sh1, row, item.Ymd, svYmd)
            CellX(sh1, row, "코드").Value = item.Yscode             '코드
            CellX(sh1, row, "R").Value = rIpsil
            CellX(sh1, row, "명칭").Value = item.Myung
            CellX(sh1, row, "일투").Value = item.Ilto                      '일투
            CellX(sh1, row, "D").Value = item.Haesu                      'D
            CellX(sh1, row, "용법").Value = rYongbup                     '용법
            CellX(sh1, row, "참고사항").Value = item.Chamgo         '참고사항

            ' Rows ordered on the Kardex record's own day are shown in blue across all columns.
            If kR.Ymd = item.Orderday Then
                sh1.Cells(row, 0, row, sh1.ColumnCount - 1).ForeColor = Color.Blue
            End If

            sh1.Rows(row).Height = sh1.GetPreferredRowHeight(row)


        Next

        ' Trims unused rows added by the 100-row growth steps.
        sh1.RowCount = sh1.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Sub

    ''' <summary>
    ''' Presets the row count to the list size and skips items with a blank name. Skipped items
    ''' leave empty rows at the end, because this method does not trim the sheet.
    ''' </summary>
    Private Sub PRNLoad(ByVal kR As KardexRec)
        Dim sv = sprData2.Sheets("PRN처방")
        Dim prnNotEnd = False
        ' When the box is checked, the flag is passed to GetPrns as prnNotEnd.
        If chkPRNNotEnd.Checked Then
            prnNotEnd = True
        End If
        Dim listPrn As List(Of OdrModel) = OdrRepositoryP.GetPrns(kR, dteSymd.DateTime, EndDateEdit.DateTime, prnNotEnd)
        sv.RowCount = 0
        sv.RowCount = listPrn.Count

        If listPrn.Count = 0 Then Return

        Dim row As Integer = 0
        Dim svYmd As String = Nothing

        For Each item In listPrn
            If String.IsNullOrWhiteSpace(item.myung) = False Then
                WriteYmdToCell(sv, row, item.ymd, svYmd)
                CellX(sv, row, "코드").Value = item.code
                CellX(sv, row, "명칭").Value = item.myung
                ' Zero daily doses and zero counts are shown as blank cells, not 0.
                CellX(sv, row, "일투").Value = If(item.ilto = 0, "", item.ilto)
                CellX(sv, row, "D").Value = If(item.haesu = 0, "", item.haesu)
                CellX(sv, row, "용법").Value = item.yongbup
                CellX(sv, row, "참고사항").Value = item.chamgo
                row += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' If two consecutive rows share a ymd, only the first gets the formatted date. Because VB
    ''' treats a Nothing string as equal to "", an empty first ymd writes nothing.
    ''' </summary>
    Private Sub WriteYmdToCell(sv As SheetView, row As Integer, ymd As String, ByRef svYmd As String, Optional columnTag As String = "일자")
        If svYmd <> ymd Then
            CellX(sv, row, columnTag).Value = sFormat(ymd, "0000-00-00")
        End If
        svYmd = ymd

    End Sub

    ''' <summary>
    ''' Every row type writes into the same sheet, since sheetSub and sheetMain refer to one
    ''' SheetView.
    ''' </summary>
    Private Sub LabLoad(ByVal kR As KardexRec)
        Dim svScode As String = ""
        sprData2.Sheets("검사기록").RowCount = 0

        Dim listLab As List(Of ChModel) = ChRepositoryP.GetLabDatas(kR, dteSymd.DateTime, EndDateEdit.DateTime)
        If listLab.Count = 0 Then Return
        Dim row As Integer = -1

        Dim sheetMain = sprData2.Sheets("검사기록")
        Dim sheetSub = sheetMain
        Dim hanExist = listLab.Exists(Function(x) Not x.Hanbang) AndAlso listLab.Exists(Function(x) x.Hanbang)
        ' Same date-descending and hanbang grouping as ToyakLoad, then Dup1 and Dup.
        Dim listLabOrdered = (From x In listLab
                              Order By x.Ymd Descending, If(WSREC.Hanlocalyn, Not x.Hanbang, x.Hanbang), x.Dup1, x.Dup)
        Dim svYmd As String = Nothing
        Dim presentRowIndex As Integer = -1
        For Each item In listLabOrdered
            yhHeaderSetting(hanExist, presentRowIndex, item.Hanbang, sheetMain, row)
            ' An "M" item becomes an orange header row across all columns. It clears svScode so
            ' the next item shows its code again.
            If item.Mcodegubun = "M" Then
                row += 1
                If sheetSub.RowCount <= row Then sheetSub.RowCount += 100

                WriteYmdToCell(sheetMain, row, item.Ymd, svYmd)

                sheetSub.Cells(row, sheetSub.Columns("코드").Index).Value = item.Yscode
                sheetSub.Cells(row, sheetSub.Columns("명칭").Index).Value = item.Myung
                sheetSub.Cells(row, 0, row, sheetSub.ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                svScode = ""
            ElseIf item.Hanbang = False Then
                row += 1
                If sheetSub.RowCount <= row Then sheetSub.RowCount += 100

                WriteYmdToCell(sheetMain, row, item.Ymd, svYmd)

                ' A code is shown only on the first row of a run of equal Yscode values.
                If svScode <> item.Yscode Then
                    sheetSub.Cells(row, sheetSub.Columns("코드").Index).Value = item.Yscode
                    svScode = item.Yscode
                End If

                ' Sub-results sit in a per-month table named "la" plus the first six characters of
                ' Ymd. Each non-hanbang item issues one query.
                Dim tableName = "la" & Strings.Left(item.Ymd, 6)
                Dim strSql As String = String.Format(" 
SELECT la_submyung, la_values, la_jungsang, la_abnormal, la_etc5, la_subcode, la_gdauto 
FROM {0} 
WHERE la_chauto = {1} 
ORDER BY la_dup ASC ", tableName, item.Auto)
                Dim dbWork As DataTable = My_SELECT(myCon, strSql, WSREC.Dbdir)
                ' With no sub-results, the item's own name (Submyung if set), value and normal
                ' range fill the single row.
                If dbWork.Rows.Count = 0 Then
                    If item.Submyung <> "" Then item.Myung = item.Submyung
                    sheetSub.Cells(row, sheetSub.Columns("명칭").Index).Value = item.Myung
                    sheetSub.Cells(row, sheetSub.Columns("결과").Index).Value = item.Values
                    sheetSub.Cells(row, sheetSub.Columns("정상치").Index).Value = item.Jungsang
                Else
                    ' Steps back so the first sub-result reuses the row that already holds the
                    ' date and code.
                    row -= 1
                    Dim etc5, subCode As String, Item2 As String
                    For Each dRow As DataRow In dbWork.Rows
                        item.Myung = Trim(dRow("la_submyung") & "")
                        item.Values = Trim(dRow("la_values") & "")
                        item.Jungsang = Trim(dRow("la_jungsang") & "")
                        Dim abnormal As String = Trim(dRow("la_abnormal") & "")
                        row += 1
                        If sheetSub.RowCount <= row Then sheetSub.RowCount += 100

                        sheetSub.Cells(row, sheetSub.Columns("명칭").Index).Value = item.Myung
                        sheetSub.Cells(row, sheetSub.Columns("정상치").Index).Value = item.Jungsang

                        etc5 = Trim(dRow("la_etc5") & "")
                        subCode = Trim(dRow("la_subcode") & "")

                        Item2 = ""
                        Dim gdAuto = CDbl(dRow("la_gdauto"))
                        Dim gd As String = getGdDataByGdAuto(gdAuto)
                        Dim lrec As LaRec = normalRangeCheck(item.Yscode, subCode, etc5)
                        If gd <> "" Then
                            ' gd is "sex age" joined by one space, so work(0) is the sex and
                            ' Val(work(1)) is the age.
                            Dim work() As String = Split(gd, " ")
                            Dim sex As String = work(0)
                            Dim nai As String = work(1)
                            ' With patient data, the abnormal flag is recomputed from sex, age and
                            ' the ranges from normalRangeCheck, and Item2 is passed in for the
                            ' sign. Without it, the stored la_abnormal flag decides.
                            abnormal = abNormalCheck(Val(nai), sex,
                                            item.Values, lrec.maleHigh, lrec.maleLow, lrec.femaleHigh, lrec.femaleLow,
                                            lrec.childHigh, lrec.childLow, Item2)
                        Else
                            If Trim(abnormal) = "1" Then
                                sheetSub.Cells(row, sheetSub.Columns("결과").Index).ForeColor = Color.Red
                            End If
                        End If
                        ' Abnormal results take their colour from GetLabResultColor(Item2) and
                        ' their text from GetLabResult. Normal results show the bare value.
                        If Trim(abnormal) = "1" Then
                            sheetSub.Cells(row, sheetSub.Columns("결과").Index).ForeColor = GetLabResultColor(Item2)
                            sheetSub.Cells(row, sheetSub.Columns("결과").Index).Value = GetLabResult(Item2, item.Values)
                        Else
                            sheetSub.Cells(row, sheetSub.Columns("결과").Index).Value = item.Values
                        End If
                    Next
                End If
                dbWork = Nothing
            Else
                row += 1
                If sheetSub.RowCount <= row Then sheetSub.RowCount += 100

                WriteYmdToCell(sheetMain, row, item.Ymd, svYmd)

                If svScode <> item.Yscode Then
                    sheetSub.Cells(row, sheetSub.Columns("코드").Index).Value = item.Yscode
                    svScode = item.Yscode
                End If

                If item.Submyung <> "" Then item.Myung = item.Submyung
                sheetSub.Cells(row, sheetSub.Columns("명칭").Index).Value = item.Myung
                sheetSub.Cells(row, sheetSub.Columns("결과").Index).Value = item.Values
                sheetSub.Cells(row, sheetSub.Columns("정상치").Index).Value = item.Jungsang
            End If
            sheetSub.Rows(row).Height = sheetSub.GetPreferredRowHeight(row)
        Next

        sheetSub.RowCount = sheetSub.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        sheetSub = Nothing
    End Sub

    ''' <summary>
    ''' Combines the sign and the value in the configured order. For example, sign "H" with value
    ''' "5.2" gives "5.2H" when the right-side setting is on and "H5.2" when it is off.
    ''' </summary>
    Public Function GetLabResult(ByVal oSign As String, ByVal values As String) As String
        If BaseListR.지원실.검사실_결과치방향표시우측표시 Then
            GetLabResult = String.Format("{0}{1}", values, oSign)
        Else
            GetLabResult = String.Format("{0}{1}", oSign, values)
        End If
    End Function

    ''' <summary>
    ''' Uses a parameterized query on gd03 and takes only the first row. Returns "" when the query
    ''' returns Nothing or no rows; LabLoad relies on that to fall back to the stored flag.
    ''' </summary>
    Private Function getGdDataByGdAuto(gdAuto As Double) As String
        Dim s As String = " SELECT gd_sex, gd_nai from gd03 where gd_auto = @gdAuto "
        Dim iEnum As IEnumerable(Of Gd) = DpQuery(Of Gd)(myCon, s, New With {Key .gdAuto = gdAuto}, "cs2002")

        Dim ret As String = ""
        If iEnum IsNot Nothing Then
            For Each p In iEnum
                ret = p.Sex & " " & p.Nai
                Exit For
            Next
        End If

        Return ret
    End Function
End Class
