' Prints medicine cards for the checked rows on the second sheet of sprList, then marks the
' printed items in the database. medicineCardPrint walks the rows and starts one card for each
' consecutive key, where the key is the chart number followed by the SelfMed text. For each card,
' MedCardSelect gathers the drug lines for that key starting at the same row, and
' SplitMixPrintRecord cuts the result into pages of 21 entries. All cards are sent to
' MedicineCardPrint in cspChPrint.dll in one call. Only when that call returns True is each item's
' jy_etc29 set to '2', and such rows are skipped later unless rePrint is set.
Imports cspModCommon.clsJiwon
Imports cspModCommon.modCommon

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Imports cspModComRecord.modComRecord
Imports cspModCommon

Imports cspModComSpread.modComSpread

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' rePrint True includes rows whose 처리 tag is "2"; False skips them, both here and in
    ''' MedCardSelect.
    ''' </summary>
    Private Sub medicineCardPrint(Optional rePrint As Boolean = False)
        Dim i, nRow, srcRow As Integer
        Dim Saup, Chart As String
        Dim ckDong As Boolean

        Dim areaName, selfChart As String

        Dim mpR As New MixPrintRecord()

        Dim mpRList As New List(Of MixPrintRecord)

        Dim retBool As Boolean

        Dim splChar As String

        areaName = ""

        If sprList.Sheets(1).RowCount = 0 Then
            Msg("출력할 내역이 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The business code is the first two characters of cmbSaup's text; it also selects the
        ' database (DBNAME + Saup) used for the updates after printing.
        Saup = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        If Not IsNumeric(Saup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("약카드를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        BarShow(sprList, "출력 준비 중...")
        pnlTop.Enabled = False


        With sprList.Sheets(1)
            nRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            ' Only rows whose first cell is a checkbox set ckDong. Rows without one inherit the
            ' state of the nearest checkbox row above them, so detail rows follow their header's
            ' tick.
            ckDong = False
            For i = 0 To nRow
                If TypeOf .Cells(i, 0).CellType Is CheckBoxCellType Then
                    ckDong = .Cells(i, 0).Value
                End If

                ' Skipped rows still advance the progress bar through the ContinueFor label.
                If Not ckDong OrElse (Not rePrint And Trim(.Cells(i, .Columns("처리").Index).Tag) = "2") Then GoTo ContinueFor

                Chart = Trim(.Cells(i, .Columns("차트번호.").Index).Value)

                If Not Trim(Chart) = "" Then
                    If IsNumeric(.Cells(i, .Columns("Row.").Index).Value) Then
                        srcRow = .Cells(i, .Columns("Row.").Index).Value
                    End If
                    splChar = .Cells(i, .Columns("SelfMed").Index).Text

                    ' selfChart is the grouping key; for example, chart "1234" with SelfMed "8"
                    ' gives "12348".
                    selfChart = Chart + splChar
                    ' areaName holds the key of the last card built, and MedCardSelect has already
                    ' consumed the following rows with that key, so those rows are passed over
                    ' here. A key that reappears after a different key starts a second card.
                    If Not Trim(areaName) = Trim(selfChart) Then

                        mpR = New MixPrintRecord()

                        ' Slot 0 of both arrays stays empty: MedCardSelect appends lines from
                        ' index 1, and the update loop below also starts at 1.
                        ReDim mpR.mixR(0)
                        ReDim mpR.codeRecord(0)

                        mpR.Ymd = Format(dtiSymd.Value, "yyyyMMdd")
                        mpR.flAuto = If(IsNumeric(.Cells(i, .Columns("jyAuto").Index).Value), CInt(.Cells(i, .Columns("jyAuto").Index).Value), 0)
                        mpR.Chart = Trim(.Cells(i, .Columns("차트번호.").Index).Value)
                        ' SelfMed "8" adds "(S)" to the printed chart, while the grouping key
                        ' still uses the bare chart number.
                        If splChar = "8" Then
                            mpR.Chart = mpR.Chart + "(S)"
                        End If
                        mpR.Suname = Trim(.Cells(i, .Columns("수진자명.").Index).Value)
                        mpR.Jinchal = Trim(.Cells(i, .Columns("진.").Index).Value)
                        mpR.Sex = Trim(.Cells(i, .Columns("성.").Index).Value)
                        mpR.Age = Trim(.Cells(i, .Columns("나이.").Index).Value)
                        mpR.bsCode = Trim(.Cells(i, .Columns("병실.").Index).Value)
                        mpR.flCode = Trim(.Cells(i, .Columns("수액코드.").Index).Value)

                        ' The pMethodSub options keep their defaults, so every line gets the full
                        ' 용법시간 text appended.
                        mpR = MedCardSelect(mpR, i, Saup, Chart, i, splChar, rePrint)
                        ' A length of 1 means only the empty slot 0 is present, because every row
                        ' for the key was F-type or already printed, so no card is queued.
                        If mpR.codeRecord.Length > 1 Then
                            Dim pmrs As List(Of MixPrintRecord)
                            pmrs = SplitMixPrintRecord(mpR)
                            For Each pmr In pmrs
                                mpRList.Add(pmr)
                            Next
                        End If

                        areaName = Trim(selfChart)
                    End If
                End If
ContinueFor:
                BarValue(i + 1, nRow + 1, "출력 중...")
            Next

            If mpRList.Count() > 0 Then
                ' retBool stays False when nothing was queued, which skips both the database
                ' updates and the completion message.
                retBool = DllReflection("cspChPrint.dll", "clsBarcode").MedicineCardPrint(mpRList)
            End If

            If retBool Then
                For Each printRecord In mpRList
                    Dim i_ As Integer
                    Dim jaehoWhere As String
                    i_ = UBound(printRecord.mixR, 1)

                    ' The table name is "jy" plus the first six characters of Ymd (year and
                    ' month), and Ymd comes from dtiSymd for every card.
                    jaehoWhere = "jy" + Microsoft.VisualBasic.Left(printRecord.Ymd, 6)
                    With printRecord
                        ' Pages split from one card share the same mixR array, so the same UPDATE
                        ' runs once per page with the same value.
                        For j = 1 To i_
                            With .mixR(j)
                                ' Lines whose jyAuto cell was not numeric hold 0 and have no row
                                ' to mark.
                                If printRecord.mixR(j).jyAuto <> 0 Then
                                    Dim sql2 As String

                                    sql2 = String.Format(" 
      UPDATE {0} SET 
      jy_etc29 = '2' 
      WHERE jy_auto = {1} ", jaehoWhere, .jyAuto)
                                    My_EXECUTE(myCon, sql2, DBNAME + Saup)
                                End If
                            End With
                        Next
                    End With
                Next
            End If
        End With

        BarDispose()
        pnlTop.Enabled = True
        ' ListLoad(0) runs whether or not printing succeeded.
        ListLoad(0)

        If retBool Then
            Msg("약카드 출력을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

    ' 기존 약카드에서 21줄이 넘어가면, 리스트로 되돌려준다.
    Private Function SplitMixPrintRecord(mpR As MixPrintRecord) As List(Of MixPrintRecord)
        Dim result As New List(Of MixPrintRecord)
        Dim maxItems As Integer = 21 ' 한 페이지에 최대 21줄

        Dim totalRecords As Integer = mpR.codeRecord.Length
        ' totalRecords includes slot 0, and / is floating division, so Ceiling rounds up. For
        ' example, 26 entries (slot 0 plus 25 lines) gives 26/21 ≈ 1.24, which becomes 2 pages.
        Dim numPages As Integer = Math.Ceiling(totalRecords / maxItems)

        For page As Integer = 0 To numPages - 1
            Dim newMpR As New MixPrintRecord()
            newMpR.Ymd = mpR.Ymd
            newMpR.flAuto = mpR.flAuto
            newMpR.Chart = mpR.Chart
            newMpR.Suname = mpR.Suname
            newMpR.Jinchal = mpR.Jinchal
            newMpR.Sex = mpR.Sex
            newMpR.Age = mpR.Age
            newMpR.bsCode = mpR.bsCode
            newMpR.flCode = mpR.flCode
            ' Every page gets the whole mixR array rather than a slice, so each page's mixR holds
            ' all of the card's lines.
            newMpR.mixR = mpR.mixR

            ' With 26 entries, page 0 takes indexes 0 to 20 (the empty slot plus 20 lines) and
            ' page 1 takes indexes 21 to 25. Only the first page keeps the empty slot at index 0.
            Dim startIndex As Integer = page * maxItems
            Dim endIndex As Integer = Math.Min(startIndex + maxItems, mpR.codeRecord.Length)
            newMpR.codeRecord = mpR.codeRecord.Skip(startIndex).Take(endIndex - startIndex).ToArray()

            result.Add(newMpR)
        Next

        Return result
    End Function

    ''' <summary>
    ''' Appends to mpR the drug lines of the rows from Inrow onward whose key matches Chart + self,
    ''' then returns mpR. The srcRow parameter is overwritten for each row read.
    ''' </summary>
    Private Function MedCardSelect(mpR As MixPrintRecord, Inrow As Integer, Saup As String, Chart As String, srcRow As Integer, self As String, Optional rePrint As Boolean = False, Optional pMethodSub As String = "", Optional pMethsubNum As Integer = 0) As MixPrintRecord
        Dim i, nRow As Integer
        Dim ckDong As Boolean
        Dim ysCode, ysMyung, Ilto, Haesu, Yongbup, Chart2, gubun, SelfChart As String
        Dim splChar As String

        Dim areaName As String

        ysCode = ""
        Yongbup = ""

        ' limit starts at 0, so the first line added lands at index 1 and mpR's slot 0 stays
        ' empty.
        Dim limit As Integer

        With sprList.Sheets(1)
            areaName = Chart + self

            Try
                For nRow = Inrow To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                    ' Rows with an unticked checkbox are skipped but do not end the walk.
                    If TypeOf .Cells(nRow, 0).CellType Is CheckBoxCellType Then
                        If .Cells(nRow, 0).Value = False Then
                            Continue For
                        End If
                    End If


                    ' Already-printed rows are skipped unless rePrint is set; ckDong only records
                    ' that such a row was seen.
                    If Not rePrint And Trim(.Cells(nRow, .Columns("처리").Index).Tag) = "2" Then
                        If Not ckDong Then
                            ckDong = True
                        End If
                    Else
                        ckDong = False

                        Chart2 = Trim(.Cells(nRow, .Columns("차트번호.").Index).Value)
                        gubun = Trim(.Cells(nRow, .Columns("구분.").Index).Value)
                        srcRow = If(IsNumeric(.Cells(nRow, .Columns("Row.").Index).Value), CInt(.Cells(nRow, .Columns("Row.").Index).Value), 0)
                        splChar = .Cells(nRow, .Columns("SelfMed").Index).Text

                        ' F-type rows are skipped before the key test, so they neither add a line
                        ' nor stop the walk.
                        If Not Microsoft.VisualBasic.UCase(gubun) = "F" Then    ' [F]약카드 제외

                            SelfChart = Chart2 + splChar

                            ' The first row with a different key ends the group. For example, with
                            ' areaName "12348", the walk stops at a row whose chart and SelfMed
                            ' give "12340".
                            If Not Trim(areaName) = Trim(SelfChart) Then
                                Exit For
                            End If

                            limit += 1
                            ' Both arrays grow together, so each index pairs a mixR entry with its
                            ' codeRecord text.
                            ReDim Preserve mpR.mixR(limit)
                            ReDim Preserve mpR.codeRecord(limit)
                            mpR.mixR(limit).ysCode = Trim(.Cells(nRow, .Columns("투약코드").Index).Value)
                            mpR.mixR(limit).ysMyung = Trim(.Cells(nRow, .Columns("투약명칭").Index).Value)
                            mpR.mixR(limit).Ilto = Trim(.Cells(nRow, .Columns("투약일투").Index).Value)
                            mpR.mixR(limit).Haesu = If(IsNumeric(.Cells(nRow, .Columns("투약D").Index).Value), CInt(.Cells(nRow, .Columns("투약D").Index).Value), 0)
                            mpR.mixR(limit).Yongbup = Trim(.Cells(nRow, .Columns("용법명칭").Index).Value)
                            mpR.mixR(limit).ToyakTimeList = Trim(.Cells(nRow, .Columns("용법시간").Index).Value)
                            mpR.mixR(limit).jyAuto = If(IsNumeric(.Cells(nRow, .Columns("jyAuto").Index).Value), CInt(.Cells(nRow, .Columns("jyAuto").Index).Value), 0)
                            ' 투약시간 holds tab-separated times, and Times splits them so the
                            ' sub-usage branch can pick one by position.
                            mpR.mixR(limit).toyakTimes = Trim(CellX(sprList.Sheets(1), nRow, "투약시간").Value)
                            mpR.mixR(limit).Times = Split(mpR.mixR(limit).toyakTimes, vbTab)
                            mpR.mixR(limit).chongto = If(IsNumeric(.Cells(nRow, .Columns("총투").Index).Value), CInt(.Cells(nRow, .Columns("총투").Index).Value), 0)

                            ' LSet pads or cuts each field to a fixed width, so Haesu 7 becomes "7
                            ' ". With Yongbup's 10 characters, the fields fill 229 characters
                            ' before the time text. Every branch below replaces this value.
                            mpR.codeRecord(limit) = LSet(mpR.mixR(limit).ysCode, 8) + LSet(mpR.mixR(limit).ysMyung, 200) + LSet(mpR.mixR(limit).Ilto, 8) + LSet(mpR.mixR(limit).Haesu, 3) 'recordData 를 단순하게 한다.

                            ysCode = LSet(mpR.mixR(limit).ysCode, 8)
                            ysMyung = LSet(mpR.mixR(limit).ysMyung, 200)
                            Ilto = LSet(mpR.mixR(limit).Ilto, 8)
                            Haesu = LSet(mpR.mixR(limit).Haesu, 3)
                            Yongbup = LSet(mpR.mixR(limit).Yongbup, 10)
                            Dim ToyakTimeList = mpR.mixR(limit).ToyakTimeList

                            ' With pMethodSub "Y", the line carries only the time at 1-based
                            ' position pMethsubNum in Times. If that slot is blank, the line is
                            ' kept without a time only for the first sub-usage when 용법시간 is empty;
                            ' otherwise both arrays shrink back, dropping the line.
                            If pMethodSub = "Y" Then    ' 주사처방 보조용법. 
                                If Not Trim(mpR.mixR(limit).Times(pMethsubNum - 1)) = "" Then   '  용법이 있으면.
                                    mpR.codeRecord(limit) = ysCode + ysMyung + Ilto + Haesu + Yongbup + Trim(mpR.mixR(limit).Times(pMethsubNum - 1))
                                Else
                                    If pMethsubNum = 1 Then
                                        If ToyakTimeList = "" Then
                                            mpR.codeRecord(limit) = ysCode + ysMyung + Ilto + Haesu + Yongbup
                                        Else
                                            limit = limit - 1
                                            ReDim Preserve mpR.mixR(limit)
                                            ReDim Preserve mpR.codeRecord(limit)
                                        End If
                                    Else
                                        limit = limit - 1
                                        ReDim Preserve mpR.mixR(limit)
                                        ReDim Preserve mpR.codeRecord(limit)
                                    End If
                                End If

                            Else
                                ' The default path appends the whole 용법시간 text after the
                                ' fixed-width fields.
                                mpR.codeRecord(limit) = ysCode + ysMyung + Ilto + Haesu + Yongbup + ToyakTimeList
                            End If
                        End If
                    End If
                Next

            Catch ex As Exception
                ' After any exception, the message shows i along with the last padded code and
                ' usage, and the function still returns mpR with the lines added so far.
                MsgBox(String.Format("{0} - {1} - {2}", i, ysCode, Yongbup))
            End Try

        End With

        Return mpR
    End Function

End Class
