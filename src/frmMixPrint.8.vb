' Builds and prints injection barcode labels for a ward's or clinic's daily orders on the third
' sheet of sprList. JusaBarList queries the day's patient prescriptions and calls JusaBarRead once
' per distinct prescription. JusaBarRead writes one label row ("F") per dose of each injection
' order and calls JusamixRead after each one, which adds that prescription's mixed injections as
' "M" rows directly below it. JusaBarcodePrint later walks the filled sheet, carries each label
' row's checkbox state down to the rows under it, and hands one MixPrintRecord per chart and
' row-number key to JusaSelect. The optOK/optNo/optAll buttons filter every order row against
' PrintstatusRepository.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports cspControls
Imports cspCalculateStructure
Imports cspModComRecord
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModels
Imports cspDrawPrint
Imports lannoLia.modEMRWardRecord
Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills sheet 2 from scratch for one day (Ymd). It shows a progress bar while it works and
    ''' draws blue separators between patients' blocks. When VisitKind is "1" it lists admitted
    ''' patients by joining the prescription table with the it and ich tables. Otherwise it lists
    ''' outpatient prescriptions for the Saup value. sortType "1" sorts by chart, "2" by name, and
    ''' anything else by room code (inpatients) or chart (outpatients).
    ''' </summary>
    Private Sub JusaBarList(ByVal Saup As String, ByVal Ymd As String, ByVal Jin As String, ByVal bDong As String, ByVal sortType As String, ByVal PrintType As String, ByVal DBName As String, ByVal jrTbl As String, ByVal JyTbl As String, ByVal sChart As String, Optional ByVal stationSql As String = "")
        Dim Sql As String = ""
        Dim myList As DataTable
        '--------------------------------------
        Dim tlR As ToyakListRecord = New ToyakListRecord
        Dim inRow As Integer = 0
        Dim bdIndex As Integer = 0
        '----
        Dim ListKey As String = ""
        Dim rowKey As String = ""
        Dim i As Integer
        Dim nCnt As Integer
        Dim hCount As Integer = 0
        Dim itCount As Integer = 0

        ' Clearing the rows first matters because later steps locate their insert point with
        ' GetLastNonEmptyRow on this same sheet.
        sprList.Sheets(2).RowCount = 0
        Call BarShow(sprList, "조회 준비중...")

        If Trim(VisitKind) = "1" Then
            ' Inpatient branch: only jr_weibgu '1' rows for Ymd that are not discontinued (jr_dc
            ' <> '1') and have ch_kwamok below '80'.
            Sql = " SELECT jr_auto, jr_chart, it_fymd, it_ibymd, it_teymd, it_gubun, jr_yuhyung, jr_jinchal, jr_suname, jr_birthday, jr_sex, jr_age, ch_jabo FROM " & jrTbl & ", " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "
            Sql = Sql & " WHERE it_chart = ch_chart "
            Sql = Sql & " AND it_ibymd = ch_ibymd "
            Sql = Sql & " AND it_chart = jr_chart "
            Sql = Sql & " AND jr_weibgu = '1' "
            Sql = Sql & " AND jr_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' "
            ' A patient qualifies in one of two ways. Either they are still admitted (it_gubun not
            ' '2', admitted on or before Ymd, ch_endymd empty), or they were discharged (it_gubun
            ' '2') on or after Ymd having been admitted by then. The comparisons are string
            ' comparisons on the yyyyMMdd-style Ymd text.
            Sql = Sql & " AND (( it_gubun <> '2' AND it_ibymd <= '" & MySqlHelper.EscapeString(Ymd & "") & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
            Sql = Sql & " OR ( it_gubun = '2' AND it_ibymd <= '" & MySqlHelper.EscapeString(Ymd & "") & "' AND it_teymd >= '" & MySqlHelper.EscapeString(Ymd & "") & "' )) "
            If Trim(stationSql) <> "" Then
                ' stationSql is placed into the IN list as given, so the caller must pass an
                ' already quoted, comma-separated list of three-character it_bscode prefixes.
                Sql = Sql & " AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
            End If
            Sql = Sql & " AND ch_kwamok < '80' "
            If Trim(sChart) <> "" Then
                Sql = Sql & " AND jr_chart = '" & MySqlHelper.EscapeString(sChart & "") & "' "
            End If
            Sql = Sql & " AND jr_dc <> '1' "
            Select Case Trim(sortType)
                Case "1"
                    Sql = Sql & " ORDER BY it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    Sql = Sql & " ORDER BY jr_suname ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    Sql = Sql & " ORDER BY it_bscode ASC, it_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        Else
            ' Outpatient branch: every column of the prescription table, limited to this Saup,
            ' jr_weibgu '2' and Ymd.
            Sql = " SELECT * FROM " & jrTbl & "  "
            Sql = Sql & " WHERE jr_saup = '" & MySqlHelper.EscapeString(Saup & "") & "' "
            Sql = Sql & " AND jr_weibgu = '2' "
            Sql = Sql & " AND jr_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' "
            If Trim(sChart) <> "" Then
                Sql = Sql & " AND jr_chart = '" & MySqlHelper.EscapeString(sChart & "") & "' "
            End If
            Sql = Sql & " AND jr_dc <> '1' "
            Select Case Trim(sortType)
                Case "1"
                    Sql = Sql & " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case "2"
                    Sql = Sql & " ORDER BY jr_suname ASC, jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
                Case Else
                    Sql = Sql & " ORDER BY jr_chart ASC, jr_yuhyung ASC, jr_jinchal ASC "
            End Select
        End If
        myList = My_SELECT(myCon, Sql, DBName)
        ' With no rows the bar is closed and the sheet stays empty; nothing else runs.
        If myList.Rows.Count = 0 Then
            myList = Nothing
            Call BarDispose()
            Exit Sub
        End If
        '---------------------------------------
        nCnt = myList.Rows.Count
        For Each REC As DataRow In myList.Rows
            ' DoEvents keeps the progress bar repainting during long lists.
            System.Windows.Forms.Application.DoEvents()

            '== Record를 Clear
            tlR.jrAuto = REC("jr_auto")                       'Ser
            tlR.Saup = Trim(Saup)                               'Saup
            tlR.Chart = Trim(REC("jr_chart") & "")                     'Chart
            tlR.oConsult = False
            tlR.FIbymd = ""                           'Fymd
            tlR.Ibymd = ""                            'Ibymd
            tlR.Teymd = ""                            'Teymd
            tlR.Gubun = "0"                         'Gubun
            tlR.Jabo = "0"                          'Jabo
            tlR.bsCode = ""
            ' Admission dates, ward status and the insurance value exist only in the inpatient
            ' query; outpatient rows keep the blanks and zeros set above.
            If Trim(VisitKind) = "1" Then
                tlR.FIbymd = Trim(REC("it_fymd") & "")
                tlR.Ibymd = Trim(REC("it_ibymd") & "")
                tlR.Teymd = Trim(REC("it_teymd") & "")
                tlR.Gubun = Trim(REC("it_gubun") & "")
                tlR.Jabo = Trim(REC("ch_jabo") & "")
                ' Looks up the patient's room for this admission and Ymd into tlR.bsCode, which
                ' the label rows and the room column use later.
                Call IbwonJinchal(tlR.Chart, tlR.Ibymd, Ymd, tlR.bsCode, "")
                ' The consultation check runs only when ch_jabo compares below "1" as a string,
                ' e.g. "0" or an empty value.
                If Trim(tlR.Jabo) < "1" Then
                    tlR.oConsult = ConsultExist(tlR.Saup, "1", tlR.Chart, _
                                   Trim(REC("jr_yuhyung") & ""), Trim(REC("jr_jinchal") & ""), Ymd, tlR.Ibymd, "", "")
                End If
            End If

            '--------------------------------------------------------
            tlR.Ymd = Ymd                            'Ymd
            tlR.Yuhyung = Trim(REC("jr_yuhyung") & "")              'Yhcode
            tlR.Jinchal = Trim(REC("jr_jinchal") & "")              'Jin
            tlR.Suname = Trim(REC("jr_suname") & "")                'SuName
            Trim(REC("jr_birthday") & "")
            tlR.Sex = Trim(REC("jr_sex") & "")                      'Sex
            tlR.Age = Trim(REC("jr_age") & "")                      'Nai
            '--------------------------------------------------------
            ListKey = tlR.Saup & tlR.Chart & tlR.Yuhyung & tlR.Jinchal & tlR.Ymd
            If Trim(rowKey) <> Trim(ListKey) Then
                Call JusaBarRead(DBName, JyTbl, Ymd, tlR, PrintType, Jin)

                rowKey = Trim(ListKey)
            End If

            With sprList.Sheets(2)
                ' itCount is the number of filled rows after this prescription's labels were
                ' written; 0 means nothing has been written yet.
                itCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                If itCount > 0 Then
                    ' The blue bottom line separates this record's block from the next. It is
                    ' skipped once bdIndex reaches nCnt - 1, and bdIndex only grows once rows
                    ' exist. For example, with 3 records that all write rows, the borders come
                    ' after records 1 and 2 only.
                    If bdIndex < nCnt - 1 Then
                        For jCol As Integer = 0 To .ColumnCount - 1
                            ' The 성나이 column also gets a right edge, so that column keeps a
                            ' vertical rule through every block.
                            If jCol = .Columns("성나이").Index Then
                                .CellX(itCount - 1, jCol).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, True, True)
                            Else
                                .CellX(itCount - 1, jCol).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, False, True)
                            End If
                        Next jCol
                    End If

                    bdIndex = bdIndex + 1
                End If
            End With
            hCount = hCount + 1
            ' The progress bar counts query rows, not written labels.
            Call BarValue(hCount, nCnt, "조회 중...")
        Next

        With sprList.Sheets(2)
            ' Trims trailing empty rows so RowCount matches the data and the last row can be
            ' found.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            If .RowCount > 0 Then
                For jCol As Integer = 0 To .ColumnCount - 1
                    If jCol = .Columns("성나이").Index Then
                        ' The final row is redrawn without a bottom line but keeps the right edge
                        ' on the 성나이 column.
                        .CellX(.RowCount - 1, jCol).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, True, False)
                    Else
                        .CellX(.RowCount - 1, jCol).Border = New FarPoint.Win.LineBorder(Color.Blue, 1, False, False, False, False)
                    End If
                Next jCol
            End If
        End With

        Call BarDispose()

        myList = Nothing
    End Sub

    ''' <summary>
    ''' Returns the administration times for a dose count only when the DisplayBarcodeTime setting
    ''' is on. Otherwise it returns an empty list, and each label's time cell is then filled from an
    ''' empty list.
    ''' </summary>
    Private Function GetJusaTimes(ByVal haesu As Integer) As List(Of String)
        If WSREC.DisplayBarcodeTime Then
            Return KtRepository.GetJusaTimes(haesu)
        End If
        Return New List(Of String)()
    End Function

    ''' <summary>
    ''' Reads injection orders (jy_hcode '04', jy_mcode 10/20/40/52) for one prescription and writes
    ''' label rows for them at the end of sheet 2. Jin "00" means all consultations; any other value
    ''' also restricts jy_jinchal to Jin.
    ''' </summary>
    Private Sub JusaBarRead(ByVal DBName As String, ByVal JyTbl As String, ByVal Ymd As String, ByVal tlR As ToyakListRecord, ByVal PrintType As String, Optional ByVal Jin As String = "")
        Dim Sql As String = ""
        Dim myList2 As DataTable


        Dim dJyAuto As Double
        Dim flYscode As String
        Dim flMyung As String
        Dim flPalyall As Double
        Dim flHaesu As Integer
        Dim flHtoyak As Double
        Dim Inrow As Integer
        Dim flMcode As String
        Dim bStrCode As String
        Dim bStrToyak As String
        Dim bStrHaesu As String
        Dim bStrLilto As String
        Dim bLilto As String

        ' A hospital setting that, together with a stored formula for the drug, prints one label
        ' carrying the whole order amount.
        Dim useBarFormula As Boolean = BaseListData.병동.주사바코드계산식오더동일출력

        Dim jlTimes As List(Of String)

        Sql = " " & vbCrLf
        Sql = Sql & " SELECT jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_htoyak, jy_yongbup, jy_send, jy_lilto, jy_mcode FROM " & JyTbl & vbCrLf
        Sql = Sql & " WHERE jy_jrauto = " & tlR.jrAuto & vbCrLf
        Sql = Sql & " AND jy_saup = '" & MySqlHelper.EscapeString(tlR.Saup & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_weibgu = '" & MySqlHelper.EscapeString(VisitKind & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_chart = '" & MySqlHelper.EscapeString(tlR.Chart & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_yuhyung = '" & MySqlHelper.EscapeString(tlR.Yuhyung & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_jinchal = '" & MySqlHelper.EscapeString(tlR.Jinchal & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' " & vbCrLf
        Sql = Sql & " AND jy_hcode = '04'" & vbCrLf
        Sql = Sql & " AND jy_mcode IN ( '10', '20', '40', '52' ) " & vbCrLf
        Sql = Sql & " AND jy_dc <> '1' " & vbCrLf
        If Jin <> "00" Then
            Sql = Sql & " AND jy_jinchal = '" & MySqlHelper.EscapeString(Jin & "") & "' " & vbCrLf
        End If
        Sql = Sql & " ORDER BY jy_hcode ASC, jy_auto ASC "

        myList2 = My_SELECT(myCon, Sql, DBName)
        If myList2.Rows.Count = 0 Then
            myList2 = Nothing
            Exit Sub
        End If

        '-------------------------------------
        Dim mRow As Integer

        mRow = sprList.Sheets(2).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
        '--------------------------------------

        For Each myList2Row As DataRow In myList2.Rows
            dJyAuto = myList2Row("jy_auto")             'nRid
            flYscode = Trim(myList2Row("jy_yscode") & "")  'Drugcode
            flMyung = Trim(myList2Row("jy_myung") & "")   'DrugName
            flPalyall = myList2Row("jy_ilto")         'PalNu
            flHaesu = myList2Row("jy_haesu")        'Haesu
            flHtoyak = myList2Row("jy_htoyak")       'Toyak
            bStrCode = Trim(myList2Row("jy_yongbup") & "") 'Yongbup
            bLilto = myList2Row("jy_lilto")           'Rate
            flMcode = Trim(myList2Row("jy_mcode") & "")

            ' The print-status record for this order row, the day and the user's department
            ' decides whether the order was already printed (Auto > 0) and supplies its check
            ' value (defaults to "0").
            Dim jyKey As Cs2002.Printstatus = PrintstatusRepository.Find(Ymd, dJyAuto, CurrentUser.Bu, "")
            Dim bPrinted As Boolean = False
            If jyKey IsNot Nothing Then bPrinted = (jyKey?.Auto > 0)
            Dim bChk As String = If(jyKey?.Chk, "0")

            ' optOK keeps only printed orders, optNo only unprinted ones, and optAll keeps
            ' everything; skipped orders produce no label or mixed rows.
            Select Case True
                Case optOK.Checked
                    If bPrinted = False Then
                        '=== skip
                        Continue For
                    End If
                Case optNo.Checked
                    If bPrinted = True Then
                        '=== skip
                        Continue For
                    End If
                Case Else '  optAll.Checked
                    '=== Continue
            End Select

            ' The time list is indexed by dose number, so label n shows the time at position n -
            ' 1.
            jlTimes = GetJusaTimes(flHaesu)

#Disable Warning BC42016 ' 암시적 변환: 'Integer'에서 'Date'(으)로.
            ' Appends one label row. titleCode 2 prints the full daily amount; any other value
            ' prints the amount divided by the label count. Dosage is the dose number on the
            ' label.
            Dim writeItem = Sub(titleCode As Integer, Dosage As Integer)
                                ' Inrow starts at zero for each call and is shared by every order
                                ' of this prescription. So only the prescription's first label
                                ' carries room, chart, name and sex/age, and each label gets a
                                ' running number.
                                Inrow = Inrow + 1
                                sprList.Sheets(2).RowCount = sprList.Sheets(2).RowCount + 1
                                ' The new row gets the injection's cells (the patient's on the first one), one dose per label.
                                With sprList.Sheets(2)
                                    Dim r As Integer = .RowCount - 1
                                    If Inrow = 1 Then
                                        ' Characters 4 to 7 of the room code are shown with a
                                        ' suffix; an empty code shows 미등록.
                                        .CellX(r, "병실").Value = If(Trim(tlR.bsCode) = "", "미등록", Mid(tlR.bsCode, 4, 4) & "호")
                                        .CellX(r, "차트번호").Value = tlR.Chart
                                        .CellX(r, "수진자").Value = tlR.Suname
                                        .CellX(r, "성나이").Value = tlR.Sex & "/" & tlR.Age
                                    End If
                                    .Cells(r, 0).CellType = New CheckBoxCellType
                                    .Cells(r, 0).Value = True
                                    ' Works out how many labels the amount is split across. For
                                    ' example, amount 1 with haesu 3 gives 3 labels of 0.33, and
                                    ' amount 2 with haesu 1 gives 2 labels of 1. Amount 3 with
                                    ' haesu 1 gives 1 label of 3.
                                    Dim labels As Integer = If(flPalyall < flHaesu OrElse (flPalyall > flHaesu AndAlso flPalyall <> 2), flHaesu, CInt(flPalyall))
                                    ' Values go into consecutive columns starting at column 5.
                                    ' Columns 13 onward (jy_auto, patient keys, drug, "F", Inrow,
                                    ' name) line up with the same columns in JusamixRead's "M"
                                    ' rows.
                                    Dim items() As Object = {flYscode, flMyung, Format(If(titleCode = 2, flPalyall, flPalyall / Math.Max(labels, 1)), "###,##0.##"), Dosage, Nothing, "", "", "",
                                                             dJyAuto, tlR.Saup, tlR.Chart, tlR.Yuhyung, tlR.Jinchal, tlR.Sex, tlR.Age, tlR.bsCode, flYscode, flMyung, "F", Inrow, tlR.Suname,
                                                             [get](Of String)(jlTimes, Dosage - 1)}
                                    For k As Integer = 0 To items.Length - 1
                                        ' Index 4 is not written, so column 9 keeps whatever the
                                        ' sheet already had.
                                        If k <> 4 Then .Cells(r, k + 5).Value = items(k)
                                    Next
                                    .Cells(r, .Columns("처리").Index).CellType = New ImageCellType
                                    ' The 처리 column shows the check image when the order's
                                    ' jy_lilto is "2" or it was already printed. The tag holds "2"
                                    ' in the first case and the stored check value otherwise.
                                    .Cells(r, .Columns("처리").Index).Value = If(bLilto = "2" OrElse bPrinted, CheckImage, Nothing)
                                    .Cells(r, .Columns("처리").Index).Tag = If(bLilto = "2", bLilto, bChk)
                                End With
                                '------------------------------------------------------------------
                                Call JusamixRead(DBName, JyTbl, Inrow, Ymd, tlR, PrintType, dJyAuto, flYscode, flMyung, bStrCode, Inrow, "", Jin)
                                '------------------------------------------------------------------
                            End Sub
#Enable Warning BC42016 ' 암시적 변환: 'Integer'에서 'Date'(으)로.

            ' A drug with a formula, when the setting is on, gets a single label with the full
            ' amount and skips the haesu-based split below.
            If useBarFormula AndAlso YsRepository.IsFormulaExists(flYscode) Then
                '=== 약품코드에서 공식이 존재함
                writeItem(2, 1)
                Continue For
            End If

            '=== 곽별로 출력함
            If flPalyall < flHaesu Then
                ' Amount below the daily count: one label per administration, each showing the
                ' amount divided by haesu.
                For i As Integer = 1 To flHaesu
                    writeItem(0, i)
                Next
            ElseIf flPalyall >= 2 And flPalyall = flHaesu Then
                For i As Double = 1 To flPalyall
                    writeItem(1, CInt(i))
                Next
            ElseIf flPalyall = 2 Then
                For i As Double = 1 To flPalyall
                    writeItem(1, CInt(i))
                Next
            Else
                ' Amount above the count: one label per administration carrying amount / haesu.
                ' For example, 3 with haesu 1 gives one label of 3.
                If flPalyall > flHaesu Then
                    For i As Integer = 1 To flHaesu
                        writeItem(1, i)
                    Next
                Else
                    ' Remaining case: a single label with the full amount, e.g. amount 1 with
                    ' haesu 1.
                    writeItem(2, 1)
                End If
            End If
        Next

        myList2 = Nothing
    End Sub

    ''' <summary>
    ''' Appends "M" rows for the injections of the same prescription (jy_mcode 10/20/30/40,
    ''' jy_yongbup not A/B/C), under the label row that triggered it. The result is True whenever
    ''' the query returns rows, even if the print-status filter then drops all of them.
    ''' </summary>
    Private Function JusamixRead(ByVal DBName As String, ByVal JyTbl As String, ByRef Row As Integer, ByVal Ymd As String, ByVal tlR As ToyakListRecord, _
                                 ByVal PrintType As String, ByVal flAuto As Double, ByVal flYscode As String, _
                                 ByVal flMyung As String, ByVal Yongbup As String, ByVal Inrow As Integer, ByVal MyungChing As String, Optional ByVal Jin As String = "") As Boolean

        Dim Sql As String

        Dim dJyAuto As Double
        Dim bStrCode As String
        Dim bStrToyak As String
        Dim bStrHaesu As String
        Dim bStrLilto As String
        Dim myList2 As DataTable
        Dim myRow As Integer
        Dim gCol As Integer
        Dim i As Integer
        Dim aniType As String           '0.bicode출력, 1.basic출력, 2.Exact출력
        Dim bLilto As String
        Dim bdLilto As Integer

        Sql = " SELECT jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_htoyak, jy_lilto FROM " & JyTbl & " "
        Sql = Sql & " WHERE jy_jrauto = " & tlR.jrAuto & " "
        Sql = Sql & " AND jy_saup = '" & MySqlHelper.EscapeString(tlR.Saup & "") & "' "
        Sql = Sql & " AND jy_weibgu = '" & MySqlHelper.EscapeString(VisitKind & "") & "' "
        Sql = Sql & " AND jy_chart = '" & MySqlHelper.EscapeString(tlR.Chart & "") & "' "
        Sql = Sql & " AND jy_yuhyung = '" & MySqlHelper.EscapeString(tlR.Yuhyung & "") & "' "
        Sql = Sql & " AND jy_jinchal = '" & MySqlHelper.EscapeString(tlR.Jinchal & "") & "' "
        Sql = Sql & " AND jy_ymd = '" & MySqlHelper.EscapeString(Ymd & "") & "' "
        Sql = Sql & " AND jy_hcode = '04' "
        ' This selection overlaps the codes JusaBarRead reads, so each label row is followed by
        ' the prescription's whole injection list, not only other drugs.
        Sql = Sql & " AND (jy_mcode = '10' or jy_mcode = '20' OR jy_mcode = '30' OR jy_mcode = '40') "
        Sql = Sql & " AND jy_yongbup NOT IN ('A', 'B', 'C') "
        If Jin <> "00" Then
            Sql = Sql & " AND jy_jinchal = '" & MySqlHelper.EscapeString(Jin & "") & "' "
        End If
        Sql = Sql & " AND jy_dc <> '1' "
        Sql = Sql & " ORDER BY jy_hcode ASC, jy_auto ASC "

        myList2 = My_SELECT(myCon, Sql, DBName)
        If myList2.Rows.Count = 0 Then
            myList2 = Nothing
            JusamixRead = False
            Exit Function
        Else
            JusamixRead = True
        End If

        '-------------------------------------
        With sprList.Sheets(2)
            '------------------------------------------
            For Each myList2Row As DataRow In myList2.Rows
                ' Each mixed order is checked against its own print status with the same
                ' option-button rules as the label rows.
                Dim jyKey As Cs2002.Printstatus = PrintstatusRepository.Find(Ymd, myList2Row("jy_auto"), CurrentUser.Bu, "")
                Dim bPrinted As Boolean = False
                If jyKey IsNot Nothing Then bPrinted = (jyKey?.Auto > 0)
                Dim bChk As String = If(jyKey?.Chk, "0")

                Select Case True
                    Case optOK.Checked
                        If bPrinted = False Then
                            '=== skip
                            Continue For
                        End If
                    Case optNo.Checked
                        If bPrinted = True Then
                            '=== skip
                            Continue For
                        End If
                    Case Else '  optAll.Checked
                        '=== Continue
                End Select

                dJyAuto = myList2Row("jy_auto")          'nRid
                Dim flYcode = Trim(myList2Row("jy_yscode") & "")  'Drugcode
                Dim Myung = Trim(myList2Row("jy_myung") & "")   'Drugname
                Dim palyAll As Double = myList2Row("jy_ilto")        'pnu
                Dim Haesu As Integer = myList2Row("jy_haesu")        'Haesu
                Dim Toyak As Double = myList2Row("jy_htoyak")       'Toyak
                ' jy_lilto is held as an Integer here, and the comparison with "2" below decides
                ' whether that value or the status check value goes into column 9.
                bdLilto = myList2Row("jy_lilto")            'Rate
                '-------------------------------------------------------------
                Dim bItems() As String = {"", "", "", "",
                                          Trim(flYcode), Trim(Myung), Format(palyAll, "###,##0.00"), Haesu, If(bdLilto = "2", bdLilto, bChk),
                                          Trim(flYcode), Trim(Myung), Format(palyAll, "###,##0.00"), dJyAuto, tlR.Saup, tlR.Chart, tlR.Yuhyung, _
                                          tlR.Jinchal, tlR.Sex, tlR.Age, tlR.bsCode, Trim(flYscode), Trim(flMyung), "M", Inrow, tlR.Suname}
                '-------------------------------------------------------------
                .RowCount = .RowCount + 1
                ' Writing starts at column 1. Column 0 therefore gets no checkbox on "M" rows, and
                ' JusaBarcodePrint then treats them by the label row above.
                For i = 0 To bItems.Length - 1
                    .Cells(.RowCount - 1, i + 1).Value = bItems(i)
                Next i

            Next
        End With

        myList2 = Nothing
    End Function

    ''' <summary>
    ''' Prints barcodes for checked rows of sheet 2, then reloads the list. rePrint is passed
    ''' through to JusaSelect unchanged.
    ''' </summary>
    Private Sub JusaBarcodePrint(Optional rePrint As Boolean = False)
        Dim Sql As String = ""
        Dim myList As DataTable
        Dim tlR As ToyakListRecord = New ToyakListRecord
        Dim inRow As Integer = 0
        '-----------------
        Dim nCnt As Integer
        Dim ListKey As String = ""
        Dim rowKey As String = ""
        Dim hCount As Integer = 0
        Dim i As Integer
        Dim j As Integer

        Dim sSaup As String
        Dim sChart As String
        Dim iRow As Integer
        Dim sKey As String

        ' Printing requires the first character of Setup225 to be Y (case ignored); otherwise only
        ' a message is shown.
        If UCase(Strings.Left(WSREC.Setup225, 1)) <> "Y" Then
            Msg("주사바코드출력을 사용하지않습니다.!!" & vbCrLf & "환경설정(클라이언트 94번)을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The business code is the first two characters of the combo text and must be numeric.
        sSaup = Strings.Left(cmbSaup.Text, 2)
        If Not IsNumeric(sSaup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim jusaYn As Boolean
        ' Any answer other than No starts printing. The top panel is disabled so filters cannot
        ' change while rows are read.
        If Msg("주사바코드를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
            Me.pnlTop.Enabled = False
            Call BarShow(sprList, "출력 준비중...")
            With sprList.Sheets(2)
                Dim dJyAuto As Double    '2011-02-08, -주사제적용을 위한 변수변경.
                Dim barChk As Boolean = False
                ' mRow is the index of the last filled row; the loop includes it.
                Dim mRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim kRow As String = ""         '중복제거를위해

                For Row As Integer = 0 To mRow
                    System.Windows.Forms.Application.DoEvents()
                    ' barChk changes only on rows with a checkbox cell, so rows without one (such
                    ' as "M" rows) follow the last label row's check state.
                    If TypeOf .Cells(Row, 0).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then
                        barChk = .Cells(Row, 0).Value
                    End If
                    If barChk Then
                        sChart = Trim(.Cells(Row, .Columns("차트번호.").Index).Value)
                        If Trim(sChart) <> "" Then
                            iRow = 0
                            If IsNumeric(.Cells(Row, .Columns("Row.").Index).Value) Then
                                iRow = .Cells(Row, .Columns("Row.").Index).Value
                            End If
                            ' The key combines chart number and the Row. cell (0 when not
                            ' numeric). Consecutive rows sharing it trigger a single JusaSelect
                            ' call.
                            sKey = sChart & iRow
                            If Trim(kRow) <> Trim(sKey) Then
                                Dim jcR As clsJiwon.MixPrintRecord = Nothing
                                ' Each key gets a fresh record whose mixR and codeRecord arrays
                                ' start with one element.
                                ReDim jcR.mixR(0)
                                ReDim jcR.codeRecord(0)
                                jcR.Ymd = Format(dtiSymd.Value, "yyyyMMdd")
                                ' A non-numeric jyAuto cell becomes 0.
                                jcR.flAuto = If(IsNumeric(.Cells(Row, .Columns("jyAuto").Index).Value), CInt(.Cells(Row, .Columns("jyAuto").Index).Value), 0)
                                jcR.Chart = Trim(.Cells(Row, .Columns("차트번호.").Index).Value)
                                jcR.Suname = Trim(.Cells(Row, .Columns("수진자명.").Index).Value)
                                jcR.Jinchal = Trim(.Cells(Row, .Columns("진.").Index).Value)
                                jcR.Sex = Trim(.Cells(Row, .Columns("성.").Index).Value)    '2010-12-03
                                jcR.Age = Trim(.Cells(Row, .Columns("나이.").Index).Value)    '2010-12-03
                                jcR.bsCode = Trim(.Cells(Row, .Columns("병실.").Index).Value)
                                jcR.flCode = Trim(.Cells(Row, .Columns("수액코드.").Index).Value)
                                jcR.flMyung = Trim(.Cells(Row, .Columns("수액명칭.").Index).Value)
                                jcR.time = Trim(.Cells(Row, .Columns("주사시간").Index).Value)
                                ' jusaYn is overwritten on every call, so the completion message
                                ' depends only on the last JusaSelect result.
                                jusaYn = JusaSelect(jcR, Row, sSaup, sChart, Row, rePrint)
                                kRow = Trim(sKey)
                            End If
                        End If
                    End If
                    ' Progress is measured in sheet rows, including skipped and unchecked ones.
                    Call BarValue(Row + 1, mRow + 1, "출력 중...")
                Next
            End With
            Call BarDispose()
            Me.pnlTop.Enabled = True
            ' Reloading after printing refreshes the sheet so the new print status shows in the 처리
            ' column.
            Call ListLoad(0)
            If jusaYn Then Msg("주사바코드 출력을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

End Class
