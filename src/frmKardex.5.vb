' Checks lab values against reference ranges, fills the kardex screen's history grids, and saves
' or deletes per-day, per-shift nursing notes for the patient held in _kardexRecord. Reference
' ranges come from the kgs table through KgsRead, or from a six-field pipe string through
' normalRangeCheck, and abNormalCheck and GetLabResultColor turn them into a flag, an arrow and a
' colour. Saves and deletes run inside Transaction: an existing kardex row is copied to kardexlog
' first, then changed or removed, and PoSave replaces the po row in the same transaction. Event
' handlers do nothing until FormLoadChk is set, and after a save or delete KardexChk refreshes the
' Chk cell of the open patient in sprIb.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    ''' <summary>
    ''' Returns "1" when Values is outside the chosen range and "0" otherwise, and sets oSign to ▲
    ''' or ▼. A Nai below 8 uses the child bounds, a trimmed Sex of "M" uses the male bounds, and
    ''' any other Sex uses the female bounds. For example, Nai "40", Sex "M", maleLow "4", maleHigh
    ''' "10" and Values "12" give high 10 and low 4, so 12 &gt; 10 sets ▲ and returns "1". A Nai
    ''' that CInt cannot convert lands in the Catch and returns "0".
    ''' </summary>
    Public Function abNormalCheck(ByVal Nai As String, ByVal Sex As String, ByVal Values As String, ByVal maleHigh As String, ByVal maleLow As String, ByVal femaleHigh As String, ByVal femaleLow As String, ByVal childHigh As String, ByVal childLow As String, Optional ByRef oSign As String = "") As String
        Try
            Dim high As Single
            Dim low As Single
            If CInt(Nai) < 8 Then
                '8세 미만 소아로 체크
                If IsNumeric(childHigh) Then high = childHigh Else high = 0
                ' A bound that is not numeric becomes 0, and a high of 0 is read as "no upper
                ' limit" by the test below.
                If IsNumeric(childLow) Then low = childLow Else low = 0
            Else
                If Trim(Sex) = "M" Then
                    '남자 범위 체크
                    If IsNumeric(maleHigh) Then high = maleHigh Else high = 0
                    If IsNumeric(maleLow) Then low = maleLow Else low = 0
                Else
                    '여자 범위 체크
                    If IsNumeric(femaleHigh) Then high = femaleHigh Else high = 0
                    If IsNumeric(femaleLow) Then low = femaleLow Else low = 0
                End If
            End If

            Dim val As Single = 0
            ' A Values that is not numeric is tested as 0.
            If IsNumeric(Values) Then val = Values
            ' When both bounds are 0 the result is always "0". Otherwise a high of 0 disables only
            ' the upper test, while the lower test still runs against low.
            If (high = 0 And low = 0) = False And ((high <> 0 And val > high) Or val < low) Then
                If high <> 0 And val > high Then oSign = "▲"
                ' This runs after the ▲ assignment, so ▼ wins if both tests hold.
                If val < low Then oSign = "▼"
                Return "1"
            End If
            Return "0"

        Catch ex As Exception
            Return "0"
        End Try
    End Function

    ''' <summary>
    ''' Any sign other than ▼, including an empty one, gives red.
    ''' </summary>
    Public Function GetLabResultColor(ByVal oSign As String) As System.Drawing.Color
        If oSign <> "▼" Then
            Return Drawing.Color.Red
        Else
            Return System.Drawing.Color.Blue
        End If
    End Function

    ''' <summary>
    ''' Builds a LaRec of ranges for one kgs code and subcode. The calTarget, autoCalculate and
    ''' eGFRType flags always come from kgs. The six bounds come from normalRange when it splits
    ''' into exactly six fields and from kgs otherwise.
    ''' </summary>
    Public Function normalRangeCheck(ByVal ysCode As String, ByVal subCode As String, ByVal normalRange As String) As LaRec
        Dim trsArr As String() = Nothing
        Dim rangeRec As LaRec = New LaRec

        trsArr = Split(normalRange, "|")
        ' UBound 5 means exactly six "|" fields. An empty normalRange splits into one element
        ' (UBound 0), so it takes the kgs path.
        If UBound(trsArr) <> 5 Then
            '기존방식과 같음...공백포함 몇개인지 알수 없으므로...
            KgsRead(ysCode, subCode, rangeRec.maleHigh, rangeRec.maleLow, rangeRec.femaleHigh, rangeRec.femaleLow, rangeRec.childHigh, rangeRec.childLow, calTarget:=rangeRec.calTarget, autoCalculate:=rangeRec.autoCalculate, eGFRType:=rangeRec.eGFRType)
            Return rangeRec
        Else
            'kgs 다시읽음...항목 세분화로 인한 조정.. 2020.01.16
            KgsRead(ysCode, subCode, calTarget:=rangeRec.calTarget, autoCalculate:=rangeRec.autoCalculate, eGFRType:=rangeRec.eGFRType)

            ' The fields run low-then-high for male, female and child, so "3|10|2|9|1|8" gives
            ' maleLow 3, maleHigh 10, femaleLow 2, femaleHigh 9, childLow 1 and childHigh 8. Empty
            ' fields are copied as empty strings.
            rangeRec.maleLow = trsArr(0)
            rangeRec.maleHigh = trsArr(1)
            rangeRec.femaleLow = trsArr(2)
            rangeRec.femaleHigh = trsArr(3)
            rangeRec.childLow = trsArr(4)
            rangeRec.childHigh = trsArr(5)
            Return rangeRec
        End If
    End Function

    ''' <summary>
    ''' Reads the first kgs row for the code and subcode into whichever ByRef outputs the caller
    ''' passes. When no row is found, every text output is set to empty and the three flags to "0",
    ''' so callers never get stale values.
    ''' </summary>
    Public Sub KgsRead(ByVal ysCode As String, ByVal subCode As String, Optional ByRef maleHigh As String = "", Optional ByRef maleLow As String = "", Optional ByRef femaleHigh As String = "", Optional ByRef femaleLow As String = "", Optional ByRef childHigh As String = "", Optional ByRef childLow As String = "", Optional ByRef Danwi As String = "", Optional ByRef SampleType As String = "", Optional ByRef Labs As String = "", Optional ByRef BarType As String = "", Optional ByRef StatCode As String = "", Optional ByRef calTarget As String = "", Optional ByRef autoCalculate As String = "", Optional ByRef eGFRType As String = "")
        Dim SqlStr As String
        Dim dt As DataTable = Nothing
        Dim strEtc3 As String = ""
        Dim strTemp As String = ""

        SqlStr = " SELECT * FROM kgs "
        ' The values are concatenated into the SQL text, so they are escaped. Appending "" turns
        ' Nothing into an empty string.
        SqlStr += " WHERE gs_code = '" & MySqlHelper.EscapeString(ysCode & "") & "' "
        SqlStr += " AND gs_subcode = '" & MySqlHelper.EscapeString(subCode & "") & "' "

        dt = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            maleHigh = "" : maleLow = "" : femaleHigh = "" : femaleLow = "" : childHigh = "" : childLow = ""
            Danwi = "" : SampleType = "" : Labs = "" : BarType = "" : StatCode = ""
            calTarget = "0"
            autoCalculate = "0"
            eGFRType = "0"
        Else
            maleHigh = Trim(dt.Rows(0).Item("gs_malehigh") & "")
            maleLow = Trim(dt.Rows(0).Item("gs_malelow") & "")
            femaleHigh = Trim(dt.Rows(0).Item("gs_femalehigh") & "")
            femaleLow = Trim(dt.Rows(0).Item("gs_femalelow") & "")
            childHigh = Trim(dt.Rows(0).Item("gs_childhigh") & "")
            childLow = Trim(dt.Rows(0).Item("gs_childlow") & "")
            Danwi = Trim(dt.Rows(0).Item("gs_danwi") & "")
            SampleType = Trim(dt.Rows(0).Item("gs_sampletype") & "")
            Labs = Trim(dt.Rows(0).Item("gs_labs") & "")
            BarType = Trim(dt.Rows(0).Item("gs_bartype") & "")
            StatCode = Trim(dt.Rows(0).Item("gs_statcode") & "")

            ' gs_etc3 is a positional flag string, one character per flag.
            strEtc3 = Trim(dt.Rows(0).Item("gs_etc3") & "")

            '1번부터 계산대상 
            calTarget = Microsoft.VisualBasic.Left(strEtc3, 1)
            ' Only "1" counts as set. A shorter or empty gs_etc3 yields "" here, which becomes
            ' "0".
            If Trim(calTarget) <> "1" Then calTarget = "0"
            '2번째 자리는 자동계산 
            autoCalculate = Mid(strEtc3, 2, 1)
            If Trim(autoCalculate) <> "1" Then autoCalculate = "0"
            '3번째 자리는 eGFR 계산방법
            eGFRType = Mid(strEtc3, 3, 1)
            ' This is a single-character string comparison, so only "1", "2" or "3" survive. For
            ' example, gs_etc3 "112" gives calTarget "1", autoCalculate "1" and eGFRType "2".
            If Trim(eGFRType) < "1" Or Trim(eGFRType) > "3" Then eGFRType = "0"
            '자동계산에 체크하지 않은 경우 eGFR도 선택해제! 
            If Trim(autoCalculate) <> "1" Then eGFRType = "0"


        End If

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Refills the Xray sheet with records between dteSymd and EndDateEdit, newest Ymd first, then
    ''' by Dup1 and Dup.
    ''' </summary>
    Private Sub XrayLoad(ByVal kR As KardexRec)
        sprData2.Sheets("Xray").RowCount = 0

        Dim oDatas As List(Of ChModel2) = ChRepositoryP.GetXrayDatas(kR, dteSymd.DateTime, EndDateEdit.DateTime)
        If oDatas.Count = 0 Then Exit Sub

        Dim i As Integer = -1

        Dim xraySheet As SheetView = sprData2.Sheets("Xray")
        Dim preNai As String = Nothing
        With sprData2.Sheets("Xray")
            For Each oRec In oDatas.OrderByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.Dup1).ThenBy(Function(s) s.Dup)
                i += 1
                ' Rows are added in blocks of 100 as needed. The unused tail is trimmed after the
                ' loop.
                If .RowCount <= i Then .RowCount += 100
                WriteYmdToCell(xraySheet, i, oRec.Ymd, preNai, "일자")
                ' "M" rows show no Ilto or Haesu and get a shaded background across every column,
                ' which sets them apart from the detail rows.
                If oRec.Mcodegubun = "M" Then
                    .Cells(i, .Columns("코드").Index).Value = oRec.Yscode
                    .Cells(i, .Columns("명칭").Index).Value = oRec.Myung
                    .Cells(i, .Columns("용법").Index).Value = oRec.Yongbup
                    .Cells(i, .Columns("참고사항").Index).Value = oRec.Chamgo
                    .Cells(i, 0, i, .ColumnCount - 1).BackColor = System.Drawing.Color.FromArgb(255, 224, 192)
                Else
                    .Cells(i, .Columns("코드").Index).Value = oRec.Yscode
                    .Cells(i, .Columns("명칭").Index).Value = oRec.Myung
                    .Cells(i, .Columns("일투").Index).Value = oRec.Ilto
                    .Cells(i, .Columns("D").Index).Value = oRec.Haesu
                    .Cells(i, .Columns("용법").Index).Value = oRec.Yongbup
                    .Cells(i, .Columns("참고사항").Index).Value = oRec.Chamgo
                End If
                .Rows(i).Height = .GetPreferredRowHeight(i)
            Next
            ' The sheet is cut back to the last row holding data, which removes the blank rows
            ' left from the last 100-row block.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        End With
    End Sub

    ''' <summary>
    ''' Refills the treatment sheet for the same date range, newest Ymd first, then by Saup and Dup.
    ''' The sheet is sized to the record count up front, so no trimming is needed.
    ''' </summary>
    Private Sub TreatmentLoad(ByVal kR As KardexRec)
        sprData2.Sheets("처치기록").RowCount = 0

        Dim oDatas As List(Of JyModel) = JyRepositoryP.GetTreatments(kR, dteSymd.DateTime, EndDateEdit.DateTime)
        If oDatas.Count = 0 Then Exit Sub

        Dim i As Integer = 0

        Dim treatSheet As SheetView = sprData2.Sheets("처치기록")
        Dim preNai As String = Nothing
        With treatSheet
            .RowCount = oDatas.Count
            For Each oRec In oDatas.OrderByDescending(Function(s) s.Ymd).ThenBy(Function(s) s.Saup).ThenBy(Function(s) s.Dup)
                Dim strYongbup As String = ""
                ' For Hcode "03" the name is looked up with a "13" prefix on the code. For "04"
                ' the stored text is shown as is, and any other Hcode shows a blank.
                If oRec.Hcode = "03" Then
                    strYongbup = YongbupNameSeek1("13" & oRec.Yongbup)
                ElseIf oRec.Hcode = "04" Then
                    strYongbup = oRec.Yongbup
                End If

                WriteYmdToCell(treatSheet, i, oRec.Ymd, preNai, "일자")
                .Cells(i, .Columns("코드").Index).Value = oRec.Yscode
                .Cells(i, .Columns("명칭").Index).Value = oRec.Myung
                .Cells(i, .Columns("일투").Index).Value = oRec.Ilto
                .Cells(i, .Columns("D").Index).Value = oRec.Haesu
                .Cells(i, .Columns("용법").Index).Value = strYongbup
                .Cells(i, .Columns("참고사항").Index).Value = oRec.Chamgo
                .Rows(i).Height = .GetPreferredRowHeight(i)
                i += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' Lists the progress notes of one progGubun for the patient, covering the 30 days up to and
    ''' including kR.Ymd, newest first, and skipping rows whose prog_dc is "1".
    ''' </summary>
    Private Sub ProgressLoad(ByVal kR As KardexRec, ByVal progGubun As String, ByVal SheetName As String)
        Dim dt As DataTable
        Dim SqlStr As String
        Dim preDay As String = ""
        Dim ymd1 As String
        Dim loopCount As Integer
        Dim idate As Date = getDate(kR.Ymd, Date.MinValue)

        idate = idate.AddDays(-30)
        ' The lower bound is a yyyyMMdd string, so the >= and <= tests compare in date order as
        ' plain strings. It is built from a Date rather than user input, so it is not escaped.
        ymd1 = idate.ToString("yyyyMMdd")

        sprRecord.Sheets(SheetName).RowCount = 0

        SqlStr = " SELECT prog_ymd, prog_progress "
        SqlStr += " FROM progressnote "
        SqlStr += " WHERE prog_gubun = '" & MySqlHelper.EscapeString(progGubun & "") & "' "
        SqlStr += " AND prog_weibgu = '1' "
        SqlStr += " AND prog_chart = '" & MySqlHelper.EscapeString(kR.Chart & "") & "' "
        SqlStr += " AND prog_yuhyung = '" & MySqlHelper.EscapeString(kR.Yuhyung & "") & "' "
        SqlStr += " AND prog_ymd >= '" & ymd1 & "' "
        SqlStr += " AND prog_ymd <= '" & MySqlHelper.EscapeString(kR.Ymd & "") & "' "
        SqlStr += " AND prog_dc <> '1' "
        SqlStr += " ORDER BY prog_ymd DESC, prog_dup ASC "
        dt = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        loopCount = 0
        With sprRecord.Sheets(SheetName)
            .RowCount = dt.Rows.Count
            For Each tRow As DataRow In dt.Rows
                Dim ymd As String = Trim(tRow.Item("prog_ymd") & "")
                Dim progress As String = Trim(tRow.Item("prog_progress") & "")
                ' The date is written only on the first row of each day, and Format with
                ' "0000-00-00" inserts the dashes into the yyyyMMdd value.
                If preDay <> ymd Then
                    .Cells(loopCount, .Columns("일자").Index).Value = Format(Val(ymd), "0000-00-00")
                    preDay = ymd
                End If
                .Cells(loopCount, .Columns("내용").Index).Value = progress
                .Rows(loopCount).Height = .GetPreferredRowHeight(loopCount)
                loopCount += 1
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' The first character of the shift text is the shift code. Changing the shift clears the form
    ''' with Clear(False) and reloads the kardex for the same patient under the new shift.
    ''' </summary>
    Private Sub cmbShift_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShift.SelectedIndexChanged
        If FormLoadChk = True Then
            Dim sftGubun As String = Trim(Microsoft.VisualBasic.Left(cmbShift.Text, 1))

            If _kardexRecord.Chart <> "" And sftGubun <> "" Then
                _kardexRecord.nShift = sftGubun
                Clear(False)
                KardexLoad(_kardexRecord)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After a successful save the Chk mark is refreshed and the form is cleared with Clear(True).
    ''' 재저장 (btnReSave) instead reloads and keeps the patient open.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Trim(_kardexRecord.Chart) = "" Then Exit Sub
        If KardexSave() = True Then
            KardexChk()
            Clear(True)
        End If
    End Sub

    Private Sub btnReSave_Click(sender As Object, e As EventArgs) Handles btnReSave.Click
        If Trim(_kardexRecord.Chart) = "" Then Exit Sub
        If KardexSave() = True Then
            KardexLoad(_kardexRecord)
            KardexChk()
        End If
    End Sub

    ''' <summary>
    ''' Updates only the first sprIb row whose chart matches. Chk tells whether any kardex row
    ''' exists for that admission and the dtiYmd date, in any shift.
    ''' </summary>
    Private Sub KardexChk()
        With sprIb.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If Trim(.Cells(i, .Columns("차트번호").Index).Value) = _kardexRecord.Chart Then
                    .Cells(i, .Columns("Chk").Index).Value = KardexExist(_kardexRecord.Saup, _kardexRecord.Chart, _kardexRecord.Ibymd, Format(dtiYmd.Value, "yyyyMMdd"))
                    Exit For
                End If
            Next
        End With
    End Sub
    ''' <summary>
    ''' Uses named parameters instead of escaped text. LIMIT 1 is enough because only existence
    ''' matters.
    ''' </summary>
    Private Function KardexExist(Saup As String, Chart As String, Ibymd As String, Ymd As String) As Boolean
        Dim Sql As String = " SELECT kar_auto FROM kardex "
        Sql += " WHERE kar_saup = @Saup "
        Sql += " AND kar_chart = @Chart "
        Sql += " AND kar_ibymd = @Ibymd "
        Sql += " AND kar_ymd = @Ymd "
        Sql += " LIMIT 1 "
        Return My_SELECT(myCon, Sql, WSREC.DBDir, New With {.Saup = Saup & "", .Chart = Chart & "", .Ibymd = Ibymd & "", .Ymd = Ymd & ""}).Rows.Count > 0
    End Function

    ''' <summary>
    ''' Saves the note for the dtiYmd date and the chosen shift, keyed by saup, chart, ibymd, date
    ''' and shift. It returns False when no shift is chosen or when there is nothing to save.
    ''' Otherwise it returns the Transaction result.
    ''' </summary>
    Private Function KardexSave() As Boolean
        Dim kR As KardexRec = _kardexRecord
        Dim Ymd As String = Format(dtiYmd.Value, "yyyyMMdd")
        Dim nShift As String = Trim(Microsoft.VisualBasic.Left(cmbShift.Text, 1))
        If nShift = "" Then
            Msg("근무를 선택해주세요!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim bigo As String = RTrim(txtBigo.Text)
        Dim bigo2 As String = RTrim(txtBigo2.Text)
        Dim rtf As String = RtfOf(txtBigo, bigo)
        Dim rtf2 As String = RtfOf(txtBigo2, bigo2)
        Dim history As String = RTrim(txtHistory.Text)
        Dim inDate As String = Format(Now, "yyyyMMddHHmmss")

        Dim where As String = " WHERE kar_saup = @Saup "
        where += " AND kar_chart = @Chart "
        where += " AND kar_ibymd = @Ibymd "
        where += " AND kar_ymd = @Ymd "
        where += " AND kar_shift = @nShift "
        ' The anonymous type infers member names from kR.Chart, kR.Ibymd, Ymd and nShift, and
        ' those names match the @Chart, @Ibymd, @Ymd and @nShift parameters.
        Dim dt As DataTable = My_SELECT(myCon, " SELECT kar_auto FROM kardex " & where, WSREC.DBDir, New With {.Saup = kR.Saup & "", kR.Chart, kR.Ibymd, Ymd, nShift})

        ' The save is refused only when there is no existing row, all three texts are empty, and
        ' the surgery date and name still equal poLoaded, the "date|name" pair they were loaded
        ' with.
        If dt.Rows.Count = 0 AndAlso bigo = "" AndAlso bigo2 = "" AndAlso history = "" AndAlso
           InfoSet("수술일자") & "|" & InfoSet("수술명") = poLoaded Then
            Msg("저장할 내용이 없습니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Return Transaction(myCon, Function()
                                      Dim Sql As String
                                      Dim karAuto As Long = 0
                                      ' For an insert, karAuto stays 0. It is passed anyway
                                      ' because both statements share one parameter object.
                                      If dt.Rows.Count > 0 Then
                                          karAuto = dt.Rows(0)("kar_auto")
                                          KardexLogInsert(karAuto)
                                          Sql = " UPDATE kardex SET "
                                          Sql += " kar_bigo = @bigo, "
                                          Sql += " kar_bigo2 = @bigo2, "
                                          Sql += " kar_rtf = @rtf, "
                                          Sql += " kar_rtf2 = @rtf2, "
                                          Sql += " kar_history = @history, "
                                          Sql += " kar_username = @UserID, "
                                          Sql += " kar_indate = @inDate "
                                          Sql += " WHERE kar_auto = @karAuto"
                                      Else
                                          Sql = " INSERT INTO kardex (kar_saup, kar_chart, kar_ibymd, kar_ymd, kar_shift, kar_bigo, kar_bigo2, "
                                          Sql += " kar_rtf, kar_rtf2, kar_history, kar_username, kar_dc, kar_indate) VALUES ( "
                                          Sql += " @Saup, @Chart, @Ibymd, @Ymd, @nShift, @bigo, @bigo2, @rtf, @rtf2, @history, @UserID, '', @inDate ) "
                                      End If
                                      ' An existing row is updated even when all texts are blank,
                                      ' so a note can be cleared. A new row with no text is not
                                      ' inserted, yet PoSave still runs, which covers a change to
                                      ' the surgery fields alone.
                                      If bigo <> "" OrElse bigo2 <> "" OrElse history <> "" OrElse dt.Rows.Count > 0 Then
                                          My_EXECUTE(myCon, Sql, WSREC.DBDir, param:=New With {.Saup = kR.Saup & "", kR.Chart, kR.Ibymd, Ymd, nShift,
                                              bigo, bigo2, rtf, rtf2, history, .UserID = mUsrR.ID & "", inDate, karAuto})
                                      End If
                                      PoSave(kR)
                                      Return True
                                  End Function)
    End Function

    ''' <summary>
    ''' The box's RTF, kept only when it reads back to the same text (RTF of Korean text does not
    ''' under Mono); otherwise the plain note alone is saved.
    ''' </summary>
    Private Function RtfOf(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, text As String) As String
        ' Empty text stores no RTF. Otherwise the RTF is loaded into a throwaway RichTextBox, and
        ' its right-trimmed text is compared with the note text, which the caller has already
        ' right-trimmed.
        If text = "" Then Return ""
        Using rtb As New RichTextBox
            rtb.Rtf = richTextBox.Rtf
            If RTrim(rtb.Text) = text Then Return richTextBox.Rtf
        End Using
        Return ""
    End Function

    ''' <summary>
    ''' Copies a kardex row into kardexlog before it is changed or deleted; dc "1" marks a deletion.
    ''' </summary>
    Private Sub KardexLogInsert(karAuto As Long, Optional dc As String = "")
        ' logIndex is one more than the number of log rows already held for this kar_auto, so the
        ' first copy gets 1 and a row logged twice before gets 3.
        Dim logIndex As Long = Val(My_SELECT(myCon, " SELECT COUNT(*) FROM kardexlog WHERE kar_auto = @karAuto", WSREC.DBDir, New With {karAuto}).Rows(0)(0) & "") + 1
        ' INSERT ... SELECT copies the row as it is now, so this must run before the UPDATE or
        ' DELETE. The username and dc are replaced by the current user and the given dc.
        Dim Sql As String = " INSERT INTO kardexlog (kar_saup, kar_chart, kar_ibymd, kar_ymd, kar_auto, kar_bigo, kar_bigo2, kar_rtf, kar_rtf2, kar_history, "
        Sql += " kar_shift, kar_username, kar_dc, kar_indate, kar_logdate, kar_logindex) "
        Sql += " SELECT kar_saup, kar_chart, kar_ibymd, kar_ymd, kar_auto, kar_bigo, kar_bigo2, kar_rtf, kar_rtf2, kar_history, "
        Sql += " kar_shift, @UserID, @dc, kar_indate, @logDate, @logIndex "
        Sql += " FROM kardex WHERE kar_auto = @karAuto "
        My_EXECUTE(myCon, Sql, WSREC.DBDir, param:=New With {.UserID = mUsrR.ID & "", .dc = dc & "", .logDate = Format(Now, "yyyyMMddHHmmss"), logIndex, karAuto})
    End Sub

    ''' <summary>
    ''' The operation date and name typed into the info grid are kept in po, one live row per admission.
    ''' </summary>
    Private Sub PoSave(kR As KardexRec)
        ' Does nothing when the surgery date and name are unchanged from poLoaded. Otherwise every
        ' live po row for the chart and admission is marked po_dc "1", and a new row is inserted
        ' unless both fields are empty, so clearing both only retires the old row.
        Dim poMemo As String = InfoSet("수술명")
        If InfoSet("수술일자") & "|" & poMemo = poLoaded Then Exit Sub
        ' Dashes and dots are removed so that a typed yyyy-MM-dd or yyyy.MM.dd is stored as
        ' yyyyMMdd.
        Dim poYmd As String = Replace(Replace(InfoSet("수술일자"), "-", ""), ".", "")

        Dim where As String = " WHERE po_chart = @Chart "
        where += " AND po_ibymd = @Ibymd AND po_dc <> '1' "
        My_EXECUTE(myCon, " UPDATE po SET po_dc = '1' " & where, WSREC.DBDir, param:=New With {kR.Chart, kR.Ibymd})
        If poYmd = "" AndAlso poMemo = "" Then Exit Sub

        Dim Sql As String = " INSERT INTO po (po_saup, po_chart, po_ibymd, po_ymd, po_memo, po_username, po_dc, po_indate) VALUES ( "
        Sql += " @Saup, @Chart, @Ibymd, @poYmd, @poMemo, @UserID, '', @inDate ) "
        My_EXECUTE(myCon, Sql, WSREC.DBDir, param:=New With {.Saup = kR.Saup & "", kR.Chart, kR.Ibymd, poYmd, poMemo, .UserID = mUsrR.ID & "", .inDate = Format(Now, "yyyyMMddHHmmss")})
    End Sub

    ''' <summary>
    ''' Deletes the open patient's note of one day (of one shift when given), logging it first.
    ''' </summary>
    Private Sub KardexDelete(Ymd As String, Ibymd As String, Optional nShift As String = "")
        ' Does nothing when no patient is open or Ymd is blank.
        If Trim(_kardexRecord.Chart) = "" OrElse Trim(Ymd) = "" Then Exit Sub

        Dim where As String = " WHERE kar_chart = @Chart "
        where += " AND kar_ibymd = @Ibymd "
        where += " AND kar_ymd = @Ymd "
        ' With no shift given, the rows of every shift on that day match and are deleted together.
        If Trim(nShift) <> "" Then where += " AND kar_shift = @nShift "
        ' nShift is always supplied as a parameter, even when the WHERE clause does not use it.
        Dim dt As DataTable = My_SELECT(myCon, " SELECT kar_auto FROM kardex " & where, WSREC.DBDir, New With {_kardexRecord.Chart, .Ibymd = Ibymd & "", Ymd, nShift})
        If dt.Rows.Count = 0 Then
            Msg("삭제할 비고가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg(Format(Val(Ymd), "0000-00-00") & " " & ShiftName(nShift) & " 비고를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") <> DialogResult.Yes Then Exit Sub

        ' Each row is logged with dc "1" and then deleted, all inside one transaction.
        Transaction(myCon, Sub()
                               For Each dRow As DataRow In dt.Rows
                                   KardexLogInsert(dRow("kar_auto"), "1")
                                   My_EXECUTE(myCon, " DELETE FROM kardex WHERE kar_auto = @karAuto", WSREC.DBDir, param:=New With {.karAuto = dRow("kar_auto")})
                               Next
                           End Sub)

        ' Once the rows are gone, the edit boxes are cleared, the note list is reloaded and the
        ' Chk mark is refreshed.
        txtBigo.Text = "" : txtBigo2.Text = "" : txtHistory.Text = "" : txtInNurse.Text = ""
        KardexNoteLoad(_kardexRecord)
        KardexChk()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Clear(True)
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If Trim(_kardexRecord.Chart) = "" Then Exit Sub
        ' The shift comes from the combo box. If none is selected, the notes of every shift on
        ' that date are offered for deletion.
        KardexDelete(Format(dtiYmd.Value, "yyyyMMdd"), _kardexRecord.Ibymd, Trim(Microsoft.VisualBasic.Left(cmbShift.Text, 1)))
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        If FormLoadChk = False Then Exit Sub

        SearchPeriodSet()
        ' The open chart is read before ibwonList refills the list for the new date.
        Dim chart As String = _kardexRecord.Chart
        ibwonList()
        If Trim(chart) = "" Then Exit Sub

        ' The open patient is reopened on the new date, or closed when not in that day's list.
        Dim row = GetRowByChart(chart)
        If row <> -1 Then
            kardexClick(row)
        Else
            Clear(True)
        End If
    End Sub

    Private Sub sprIb_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprIb.CellClick
        ' Header clicks and buttons other than the left one are ignored, as are rows outside the
        ' sheet.
        If e.ColumnHeader = True OrElse e.Button <> MouseButtons.Left Then Exit Sub
        If e.Row < 0 OrElse e.Row >= sprIb.Sheets(0).RowCount Then Exit Sub
        ' Clicking the patient already open keeps what is being typed.
        If Trim(sprIb.Sheets(0).Cells(e.Row, sprIb.Sheets(0).Columns("차트번호").Index).Value & "") = _kardexRecord.Chart Then Exit Sub
        kardexClick(e.Row)
    End Sub

    Private Sub sprIb_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprIb.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub
        If e.Row < 0 OrElse e.Row >= sprIb.Sheets(0).RowCount Then Exit Sub
        ' The first cell's Tag holds the row's KardexRec. Rows without one open nothing.
        If sprIb.Sheets(0).Cells(e.Row, 0).Tag Is Nothing Then Exit Sub

        Dim kR As KardexRec = sprIb.Sheets(0).Cells(e.Row, 0).Tag
        Dim form As New frmKardexHistory
        ' The history form is shown, owned by this form, only when firstSetting returns True.
        ' Otherwise it is disposed and a message is shown.
        If form.firstSetting(kR.Chart, kR.Ibymd, Format(dtiYmd.Value, "yyyyMMdd")) Then
            form.Show(Me)
        Else
            form.Dispose()
            Msg("비고 과거력이 없습니다.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Sub sprIb_KeyDown(sender As Object, e As KeyEventArgs) Handles sprIb.KeyDown
        ' Unlike a click, Enter reopens the active row even when it is the patient already open.
        ' The key is marked handled so it is not processed further.
        If e.KeyCode = Keys.Enter Then
            kardexClick(sprIb.Sheets(0).ActiveRowIndex)
            e.Handled = True
        End If
    End Sub

    Private Sub tab간호기록_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tab간호기록.SelectedTabChanged
        If FormLoadChk = False Then Exit Sub
        ' The record tab is reloaded each time the selected tab changes.
        LoadRecordTab()
    End Sub

    Private Sub txtHistory_KeyDown(sender As Object, e As KeyEventArgs) Handles txtHistory.KeyDown
        ' Ctrl+S saves the note and stays on the patient, as 재저장 does.
        If e.Control AndAlso e.KeyCode = Keys.S Then
            ' SuppressKeyPress stops the S from being typed into the history box.
            e.SuppressKeyPress = True
            btnReSave.PerformClick()
        End If
    End Sub

End Class
