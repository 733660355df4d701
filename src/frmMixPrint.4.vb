Imports ComPublic
Imports cspModCommon.modCommon
Imports cspModCommon.clsJiwon
Imports cspModComRecord.modComRecord
Imports cspModels
Imports FarPoint.Win

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Appends one patient's fluid orders for the day to the list, each fluid row followed by its
    ''' mix rows. It starts after the sheet's last row with data, so calling it once per patient
    ''' record stacks patients one after another. When the query finds nothing, nothing is written.
    ''' </summary>
    Private Sub BarRead(DBName As String, JyTbl As String, Ymd As String, tlR As modEMRWardRecord.ToyakListRecord, PrintType As Integer, Optional Jin As String = "")
        Dim dt As DataTable
        Dim sql As String
        Dim jyAuto As Double
        Dim ysCode As String, myung As String
        Dim ilto As Double
        Dim haesu As Integer
        Dim yongbup As String
        Dim row As Integer
        Dim isFirst As Boolean = True

        ' Fluid orders are hcode 04 with mcode 30, 31 or 32. Rows with jy_dc equal to '1' are
        ' excluded. Sorting by jy_yongbup keeps orders that share a usage code next to each other.
        sql = " SELECT jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_yongbup, jy_lilto FROM " & JyTbl & " "
        sql &= " WHERE jy_jrauto = " & tlR.jrAuto & " "
        sql &= " AND jy_saup = '" & tlR.Saup & "' "
        sql &= " AND jy_weibgu = '" & VisitKind & "' "
        sql &= " AND jy_chart = '" & tlR.Chart & "' "
        sql &= " AND jy_yuhyung = '" & tlR.Yuhyung & "' "
        sql &= " AND jy_jinchal = '" & tlR.Jinchal & "' "
        sql &= " AND jy_ymd = '" & Ymd & "' "
        sql &= " AND jy_hcode = '04' "
        sql &= " AND ( jy_mcode = '30' OR jy_mcode = '31' OR jy_mcode = '32' ) "
        ' Only the exact value "00" skips this extra filter; the default empty Jin still adds a
        ' jinchal condition.
        If Jin <> "00" Then
            sql &= " AND jy_jinchal = '" & Jin & "' "
        End If
        ' For visit kind "2", only rows with a non-empty jy_wecode are listed.
        If VisitKind = "2" Then
            sql &= " AND jy_wecode <> '' "
        End If
        sql &= " AND jy_dc <> '1' "
        sql &= " ORDER BY jy_yongbup ASC, jy_hcode ASC, jy_mcode ASC "
        dt = My_SELECT(myCon, sql, DBName)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        ' Writing starts one row below the last row holding data. On an empty sheet that is row 0,
        ' since the call then returns -1.
        row = sprList.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

        For Each dr As DataRow In dt.Rows
            jyAuto = CDbl(dr("jy_auto"))
            ysCode = Trim(dr("jy_yscode") & "")
            myung = Trim(dr("jy_myung") & "")
            ilto = CDbl(dr("jy_ilto"))
            haesu = CInt(dr("jy_haesu"))
            yongbup = Trim(dr("jy_yongbup") & "")
            Dim lilto As String = CStr(dr("jy_lilto"))
            Dim inRow As Integer = row

            ' The order counts as printed when a print-status record exists for this date, order
            ' number and the current user's Bu with an Auto above zero. Chk falls back to "0" when
            ' there is no record.
            Dim status As Cs2002.Printstatus = cspModCommon.PrintstatusRepository.Find(Ymd, CLng(jyAuto), CurrentUser.Bu, "")
            Dim printed As Boolean = False
            Dim chk As String
            If status IsNot Nothing Then
                printed = (status?.Auto > 0).Value
            End If
            chk = If(status?.Chk, "0")

            With sprList.Sheets(0)
                ' With optOK only printed orders are listed, and with optNo only unprinted ones.
                ' Any other option lists everything. A skipped order also skips its mix rows,
                ' because mixRead is never reached.
                Select Case True
                    Case optOK.Checked
                        If Not printed Then Continue For
                    Case optNo.Checked
                        If printed Then Continue For
                End Select

                ' The sheet grows in blocks of 100 rows whenever the write position reaches the
                ' current row count.
                If row >= .RowCount Then
                    .RowCount += 100
                End If

                ' The patient header goes on the first row actually written. isFirst is cleared
                ' only after a row is written, because Continue For jumps past that step.
                If isFirst Then
                    ' The room shown is four characters starting at position 4 of bsCode plus "호".
                    ' For example, "0011203" shows "1203호". A blank code shows "미등록".
                    .Cells(row, .Columns("병실").Index).Value = IIf(Trim(tlR.bsCode) = "", "미등록", Mid(tlR.bsCode, 4, 4) & "호")
                    .Cells(row, .Columns("차트번호").Index).Value = tlR.Chart
                    .Cells(row, .Columns("수진자").Index).Value = tlR.Suname
                    .Cells(row, .Columns("성나이").Index).Value = tlR.Sex & "/" & tlR.Age
                End If

                ' Only fluid rows get a checkbox. BarcodePrint depends on this, because mix rows
                ' then inherit the check state of the fluid row above them.
                .Cells(row, 0).CellType = New Spread.CellType.CheckBoxCellType()
                .Cells(row, 0).Value = True
                .Cells(row, .Columns("수액코드").Index).Value = Trim(ysCode)
                .Cells(row, .Columns("수액명칭").Index).Value = Trim(myung)
                ' The daily amount shows as a whole number with separators, so 1500 shows as
                ' "1,500".
                .Cells(row, .Columns("수액일투").Index).Value = Format(ilto, "#,#0")
                .Cells(row, .Columns("수액D").Index).Value = haesu
                .Cells(row, .Columns("처리").Index).CellType = New Spread.CellType.ImageCellType()
                ' A check image marks orders that have lilto "2" or are already printed. The Tag
                ' keeps "2" or the stored Chk value.
                .Cells(row, .Columns("처리").Index).Value = If(lilto = "2" OrElse printed, CheckImage, Nothing)
                .Cells(row, .Columns("처리").Index).Tag = If(lilto = "2", lilto, chk)
                .Cells(row, .Columns("Mix코드").Index).Value = ""
                .Cells(row, .Columns("Mix명칭").Index).Value = ""
                .Cells(row, .Columns("Mix일투").Index).Value = ""
                .Cells(row, .Columns("MixD").Index).Value = ""
                ' The columns whose names end in "." are the data BarcodePrint reads back. The
                ' visible columns above them are only for display.
                .Cells(row, .Columns("jyAuto").Index).Value = jyAuto
                .Cells(row, .Columns("사.").Index).Value = tlR.Saup
                .Cells(row, .Columns("차트번호.").Index).Value = tlR.Chart
                .Cells(row, .Columns("유.").Index).Value = tlR.Yuhyung
                .Cells(row, .Columns("진.").Index).Value = tlR.Jinchal
                .Cells(row, .Columns("성.").Index).Value = tlR.Sex
                .Cells(row, .Columns("나이.").Index).Value = tlR.Age
                .Cells(row, .Columns("병실.").Index).Value = tlR.bsCode
                .Cells(row, .Columns("수액코드.").Index).Value = Trim(ysCode)
                .Cells(row, .Columns("수액명칭.").Index).Value = Trim(myung)
                ' "F" marks a fluid row, and mixRead marks its rows "M".
                .Cells(row, .Columns("구분.").Index).Value = "F"
                ' A fluid row stores its own index here, and its mix rows store the same index.
                ' BarcodePrint uses that shared value to treat the whole group as one label set.
                .Cells(row, .Columns("Row.").Index).Value = row
                .Cells(row, .Columns("수진자명.").Index).Value = tlR.Suname
                row += 1
            End With

            ' row is passed ByRef, so mixRead appends directly below this fluid row and advances
            ' the position for the next fluid order. inRow is the fluid row's index.
            mixRead(DBName, JyTbl, row, Ymd, tlR, CStr(PrintType), jyAuto, ysCode, myung, yongbup, Jin, inRow)
            isFirst = False
        Next

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Writes the mix orders that share the fluid order's usage code, starting at Row and advancing
    ''' it. Each mix row carries the parent fluid's code, name and row index. When no mix order
    ''' matches, the sheet and Row are left unchanged.
    ''' </summary>
    Private Sub mixRead(DBName As String, JyTbl As String, ByRef Row As Integer, Ymd As String, tlR As modEMRWardRecord.ToyakListRecord, PrintType As String, flAuto As Double, flYscode As String, flMyung As String, Yongbup As String, Optional Jin As String = "", Optional InRow As Integer = 0)
        Dim dt As DataTable
        Dim sql As String = " SELECT jy_auto, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_lilto FROM " & JyTbl & " "
        sql &= " WHERE jy_jrauto = " & tlR.jrAuto & " "
        sql &= " AND jy_saup = '" & tlR.Saup & "' "
        sql &= " AND jy_weibgu = '" & VisitKind & "' "
        sql &= " AND jy_chart = '" & tlR.Chart & "' "
        sql &= " AND jy_yuhyung = '" & tlR.Yuhyung & "' "
        sql &= " AND jy_jinchal = '" & tlR.Jinchal & "' "
        sql &= " AND jy_ymd = '" & Ymd & "' "
        sql &= " AND jy_hcode = '04' "
        ' Mix orders are mcode 50 or 51. An empty usage code never matches, so a fluid order
        ' without jy_yongbup gets no mix rows.
        sql &= " AND (jy_mcode = '50' OR jy_mcode = '51') "
        sql &= " AND jy_yongbup <> '' "
        sql &= " AND jy_yongbup = '" & Yongbup & "' "
        If Jin <> "00" Then
            sql &= " AND jy_jinchal = '" & Jin & "' "
        End If
        sql &= " AND jy_dc <> '1' "
        sql &= " ORDER BY jy_yongbup ASC, jy_hcode ASC, jy_mcode ASC "
        dt = My_SELECT(myCon, sql, DBName)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If

        Dim jyAuto As Double
        Dim ysCode As String, myung As String
        Dim ilto As Double
        Dim haesu As Integer, lilto As Integer

        With sprList.Sheets(0)
            For Each dr As DataRow In dt.Rows
                jyAuto = CDbl(dr("jy_auto"))
                ysCode = Trim(dr("jy_yscode") & "")
                myung = Trim(dr("jy_myung") & "")
                ilto = CDbl(dr("jy_ilto"))
                haesu = CInt(dr("jy_haesu"))
                lilto = CInt(dr("jy_lilto"))

                Dim status As Cs2002.Printstatus = cspModCommon.PrintstatusRepository.Find(Ymd, CLng(jyAuto), CurrentUser.Bu, "")
                Dim printed As Boolean = False
                Dim chk As String
                If status IsNot Nothing Then
                    printed = (status?.Auto > 0).Value
                End If
                chk = If(status?.Chk, "0")

                ' The sheet grows by 100 rows at a time, the same way BarRead grows it.
                If Row >= .RowCount Then
                    .RowCount += 100
                End If

                ' The patient and fluid display cells are blanked so that a mix row appears as a
                ' continuation of the fluid row above it.
                .Cells(Row, .Columns("병실").Index).Value = ""
                .Cells(Row, .Columns("차트번호").Index).Value = ""
                .Cells(Row, .Columns("수진자").Index).Value = ""
                .Cells(Row, .Columns("성나이").Index).Value = ""
                .Cells(Row, .Columns("수액코드").Index).Value = ""
                .Cells(Row, .Columns("수액명칭").Index).Value = ""
                .Cells(Row, .Columns("처리").Index).CellType = New Spread.CellType.ImageCellType()
                ' The image and Tag use the same rule as fluid rows: lilto 2 or already printed
                ' shows the check.
                .Cells(Row, .Columns("처리").Index).Value = If(lilto = "2" OrElse printed, CheckImage, Nothing)
                .Cells(Row, .Columns("처리").Index).Tag = If(lilto = "2", lilto, chk)
                .Cells(Row, .Columns("Mix코드").Index).Value = Trim(ysCode)
                .Cells(Row, .Columns("Mix명칭").Index).Value = Trim(myung)
                ' Mix amounts keep two decimals, so 12.5 shows as "12.50".
                .Cells(Row, .Columns("Mix일투").Index).Value = Format(ilto, "###,##0.00")
                .Cells(Row, .Columns("MixD").Index).Value = haesu
                .Cells(Row, .Columns("jyAuto").Index).Value = jyAuto
                .Cells(Row, .Columns("사.").Index).Value = tlR.Saup
                .Cells(Row, .Columns("차트번호.").Index).Value = tlR.Chart
                .Cells(Row, .Columns("유.").Index).Value = tlR.Yuhyung
                .Cells(Row, .Columns("진.").Index).Value = tlR.Jinchal
                .Cells(Row, .Columns("성.").Index).Value = tlR.Sex
                .Cells(Row, .Columns("나이.").Index).Value = tlR.Age
                .Cells(Row, .Columns("병실.").Index).Value = tlR.bsCode
                .Cells(Row, .Columns("수액코드.").Index).Value = Trim(flYscode)
                .Cells(Row, .Columns("수액명칭.").Index).Value = Trim(flMyung)
                .Cells(Row, .Columns("구분.").Index).Value = "M"
                ' InRow points back to the parent fluid row rather than to this row.
                .Cells(Row, .Columns("Row.").Index).Value = InRow
                .Cells(Row, .Columns("수진자명.").Index).Value = tlR.Suname
                Row += 1
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Prints labels for each checked fluid group: one pass per administration for the fluid's
    ''' daily count. Each pass goes through mixSelect. Afterwards the list is reloaded so the print
    ''' marks refresh.
    ''' </summary>
    Private Sub BarcodePrint(Optional rePrint As Boolean = False)
        Dim saup As String
        Dim i As Integer, lastRow As Integer
        Dim chart As String
        Dim inRowNo As Integer
        Dim key As String
        Dim prevKey As String = ""

        ' Label printing is enabled only when the first character of Setup225 is "Y", in either
        ' case.
        If UCase(Strings.Left(WSREC.Setup225, 1)) <> "Y" Then
            Msg("수액바코드출력을 사용하지않습니다.!!" & vbCrLf & "환경설정(클라이언트 94번)을 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The first two characters of the combo text are the business code and must be numeric.
        saup = Strings.Left(cmbSaup.Text, 2)
        If Not IsNumeric(saup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Any answer other than No goes ahead.
        If Msg("수액바코드를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
            pnlTop.Enabled = False
            BarShow(sprList, "조회 준비 중...")

            Dim printRec As MixPrintRecord

            With sprList.Sheets(0)
                lastRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                Dim isChecked As Boolean = False

                For i = 0 To lastRow
                    Application.DoEvents()

                    ' isChecked is declared outside the loop and changes only on checkbox cells,
                    ' so each mix row keeps the value of the fluid row above it.
                    If TypeOf .Cells(i, 0).CellType Is Spread.CellType.CheckBoxCellType Then
                        isChecked = CBool(.Cells(i, 0).Value)
                    End If

                    If isChecked Then
                        chart = Trim(CStr(.Cells(i, .Columns("차트번호.").Index).Value))
                        If Trim(chart) <> "" Then
                            inRowNo = 0
                            If IsNumeric(.Cells(i, .Columns("Row.").Index).Value) Then
                                inRowNo = CInt(.Cells(i, .Columns("Row.").Index).Value)
                            End If
                            ' The key joins the chart with the group's row index, for example
                            ' "12345" and 7 give "123457". Mix rows repeat their fluid row's key,
                            ' so each group is handled once, at its fluid row.
                            key = chart & CStr(inRowNo)

                            ' The fluid count "수액D" sets how many labels are made. Blank or
                            ' non-positive values become 1.
                            Dim times As Integer = CInt(Val(.Cells(i, .Columns("수액D").Index).Value))
                            If times <= 0 Then
                                times = 1
                            End If
                            Dim jusaTimes As List(Of String) = GetJusaTimes(times)

                            If Trim(prevKey) <> Trim(key) Then
                                ' One record is built per group. codeRecord is reset and the
                                ' fields reloaded on every pass, while mixR is sized only once.
                                printRec = New MixPrintRecord
                                ReDim printRec.mixR(0)
                                For j As Integer = 1 To times
                                    ReDim printRec.codeRecord(0)
                                    printRec.Ymd = Format(dtiSymd.Value, "yyyyMMdd")
                                    printRec.flAuto = CDbl(If(IsNumeric(.Cells(i, .Columns("jyAuto").Index).Value), CInt(.Cells(i, .Columns("jyAuto").Index).Value), 0))
                                    printRec.Chart = Trim(CStr(.Cells(i, .Columns("차트번호.").Index).Value))
                                    printRec.Suname = Trim(CStr(.Cells(i, .Columns("수진자명.").Index).Value))
                                    printRec.Jinchal = Trim(CStr(.Cells(i, .Columns("진.").Index).Value))
                                    printRec.Sex = Trim(CStr(.Cells(i, .Columns("성.").Index).Value))
                                    printRec.Age = Trim(CStr(.Cells(i, .Columns("나이.").Index).Value))
                                    printRec.bsCode = Trim(CStr(.Cells(i, .Columns("병실.").Index).Value))
                                    printRec.flCode = Trim(CStr(.Cells(i, .Columns("수액코드.").Index).Value))
                                    printRec.flMyung = Trim(CStr(.Cells(i, .Columns("수액명칭.").Index).Value))
                                    ' The j-th administration time, with zero-based index j - 1,
                                    ' goes on each label.
                                    printRec.time = [get](Of String)(jusaTimes, j - 1)
                                    ' Row i is passed both as the start row and as the row
                                    ' argument, and rePrint is passed straight through.
                                    mixSelect(printRec, i, saup, chart, i, rePrint)
                                Next
                                prevKey = Trim(key)
                            End If
                        End If
                    End If

                    BarValue(i + 1, lastRow + 1, "조회 중...")
                Next
            End With

            BarDispose()
            pnlTop.Enabled = True
            ' Rebuilding the list refreshes the check images from the print-status store after
            ' printing.
            ListLoad(0)
            Msg("수액바코드 출력을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    ''' <summary>
    ''' The general print count is the value of the sePrintMaesu spin control.
    ''' </summary>
    Private ReadOnly Property PrintMaesu As Integer
        Get
            Return Convert.ToInt32(sePrintMaesu.Value)
        End Get
    End Property

    ''' <summary>
    ''' The mix label count is the 7th character of Setup225, with a minimum of 1. A missing or
    ''' non-digit character gives 0 from Val and so becomes 1.
    ''' </summary>
    Private ReadOnly Property MixPrintMaesu As Integer
        Get
            Return CInt(Math.Max(Val(Mid(WSREC.Setup225, 7, 1)), 1.0))
        End Get
    End Property

    ''' <summary>
    ''' When ToyakLocal is non-empty, its 9th character sets the count. Otherwise the 7th character
    ''' of Setup225 does. Either way the result is at least 1.
    ''' </summary>
    Private ReadOnly Property ToyakPrintMaesu As Integer
        Get
            Return CInt(Math.Max(If(ToyakLocal <> "", Val(Mid(ToyakLocal, 9, 1)), Val(Mid(WSREC.Setup225, 7, 1))), 1.0))
        End Get
    End Property

End Class
