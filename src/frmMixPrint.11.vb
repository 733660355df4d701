Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.clsJiwon
Imports cspModels.Cs2002
Imports cspModComSpread.modComSpread

Partial Public Class frmMixPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ' 수액: one label for the fluid on row Inrow and the mix rows ("M", Row. = srcRow) under it.
    Private Function mixSelect(mpR As MixPrintRecord, Inrow As Integer, Saup As String, Chart As String, srcRow As Integer, Optional rePrint As Boolean = False) As Boolean
        With sprList.Sheets(0)
            ' Unless reprinting, a fluid whose 처리 tag is "2" counts as already printed. It is
            ' skipped with True, so the caller's run goes on.
            If Not rePrint AndAlso Trim(.Cells(Inrow, .Columns("처리").Index).Tag) = "2" Then Return True
            ' Index 0 of both arrays stays empty. AddLabelItem appends from index 1, and the label
            ' lines read Skip(1).
            ReDim mpR.mixR(0)
            ReDim mpR.codeRecord(0)
            ' Mix rows sit directly under the fluid. The first row that is not "M" or whose Row.
            ' differs from srcRow ends the scan, so the next fluid's mixes are never taken.
            For r As Integer = Inrow + 1 To .RowCount - 1
                If Trim(.CellX(r, "구분.").Value) <> "M" OrElse Val(.CellX(r, "Row.").Value) <> srcRow Then Exit For
                AddLabelItem(mpR, .CellX(r, "Mix코드").Value, .CellX(r, "Mix명칭").Value, .CellX(r, "Mix일투").Value,
                             .CellX(r, "MixD").Value, .CellX(r, "jyAuto").Value)
            Next
            Dim lines = LabelHead(mpR)
            lines.Add($"{mpR.flMyung}  {.CellX(Inrow, "수액일투").Text}")
            lines.AddRange(mpR.mixR.Skip(1).Select(Function(m) $" + {m.ysMyung}  {m.Ilto}"))
            ' The orders are saved as printed only when the print succeeds, because AndAlso skips
            ' SavePrinted after a False.
            Return PrintLabel(CStr(mpR.flAuto), lines, PrintMaesu) AndAlso SavePrinted(mpR)
        End With
    End Function

    ' 투약: one label for the checked rows of one patient (chart plus SelfMed) from Inrow on; with pMethodSub "Y"
    ' only the drugs given at time slot pMethsubNum.
    Private Function ToyakSelect(mpR As MixPrintRecord, Inrow As Integer, Saup As String, Chart As String, srcRow As Integer, self As String,
                                 Optional rePrint As Boolean = False, Optional pMethodSub As String = "", Optional pMethsubNum As Integer = 0) As Boolean
        Dim sh = sprList.Sheets(1)
        ReDim mpR.mixR(0)
        ReDim mpR.codeRecord(0)
        mpR.time = ""
        ' One patient's rows must be contiguous. The first checked row with another chart plus
        ' SelfMed ends the scan.
        For r As Integer = Inrow To sh.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Unchecked checkbox rows are passed over before the patient test, so they never end
            ' the scan. Rows whose first cell is not a checkbox count as checked.
            If TypeOf sh.Cells(r, 0).CellType Is CheckBoxCellType AndAlso Not CBool(sh.Cells(r, 0).Value) Then Continue For
            ' Chart and SelfMed are compared joined: chart "123" with SelfMed "Y" matches only
            ' Chart & self = "123Y". Only the cell's chart is trimmed.
            If Trim(CellX(sh, r, "차트번호.").Value) & CellX(sh, r, "SelfMed").Text <> Chart & self Then Exit For
            If Not rePrint AndAlso Trim(CellX(sh, r, "처리").Tag) = "2" Then Continue For
            Dim times = Split(CellX(sh, r, "투약시간").Text, vbTab)
            ' With pMethodSub "Y", the slot is the tab-separated 투약시간 entry at index pMethsubNum -
            ' 1. For example, pMethsubNum 2 on "08:00<tab>13:00" gives "13:00". Rows with no entry
            ' there are skipped.
            Dim slot = If(pMethodSub = "Y", Trim([get](Of String)(times, pMethsubNum - 1)), "")
            If pMethodSub = "Y" AndAlso slot = "" Then Continue For
            ' The last slot found becomes the label time. LabelHead prints it, and it suppresses
            ' each drug's time list in the lines below.
            If slot <> "" Then mpR.time = slot
            AddLabelItem(mpR, CellX(sh, r, "투약코드").Value, CellX(sh, r, "투약명칭").Value, CellX(sh, r, "투약일투").Value, CellX(sh, r, "투약D").Value, CellX(sh, r, "jyAuto").Value)
            With mpR.mixR(mpR.mixR.Length - 1)
                .Yongbup = Trim(CellX(sh, r, "용법명칭").Text)
                .ToyakTimeList = Trim(CellX(sh, r, "용법시간").Text)
                .Times = times
                .chongto = CInt(Val(CellX(sh, r, "총투").Value))
            End With
        Next
        ' Length 1 means no row qualified, so nothing prints and the result is True.
        If mpR.mixR.Length < 2 Then Return True
        Dim lines = LabelHead(mpR)
        lines.AddRange(mpR.mixR.Skip(1).Select(Function(m) $"{m.ysMyung}  {m.Ilto}x{m.Haesu} {m.Yongbup} {If(mpR.time = "", m.ToyakTimeList, "")}"))
        ' The barcode is the trimmed chart, then Ymd, then the slot number when one is given. For
        ' example, chart "123" with slot 2 gives "123" & Ymd & "2".
        Return PrintLabel(Trim(Chart) & mpR.Ymd & If(pMethsubNum > 0, CStr(pMethsubNum), ""), lines, PrintMaesu)
    End Function

    ' 주사: one label for the injection on row Inrow and the mix rows under it.
    Private Function JusaSelect(jcR As MixPrintRecord, Inrow As Integer, Saup As String, Chart As String, srcRow As Integer, Optional rePrint As Boolean = False) As Boolean
        Dim sh = sprList.Sheets(2)
        If Not rePrint AndAlso Trim(CellX(sh, Inrow, "처리").Tag) = "2" Then Return True
        ReDim jcR.mixR(0)
        ReDim jcR.codeRecord(0)
        For r As Integer = Inrow + 1 To sh.RowCount - 1
            ' Mix rows are matched on the injection row's own Row. value, not on srcRow as
            ' mixSelect does.
            If Trim(CellX(sh, r, "구분.").Value) <> "M" OrElse Val(CellX(sh, r, "Row.").Value) <> Val(CellX(sh, Inrow, "Row.").Value) Then Exit For
            AddLabelItem(jcR, CellX(sh, r, "주사코드2").Value, CellX(sh, r, "주사명칭2").Value, CellX(sh, r, "주사D2").Value, CellX(sh, r, "주사D").Value, CellX(sh, r, "jyAuto").Value)
        Next
        Dim lines = LabelHead(jcR)
        lines.Add($"{jcR.flMyung}  {CellX(sh, Inrow, "주사일투").Text}")
        lines.AddRange(jcR.mixR.Skip(1).Select(Function(m) $" + {m.ysMyung}  {m.Ilto}"))
        Return PrintLabel(CStr(jcR.flAuto), lines, PrintMaesu) AndAlso SavePrinted(jcR)
    End Function

    ' 표지: one cover label listing the checked drugs of one patient from Inrow on.
    Private Function PyojiSelect(mpR As MixPrintRecord, Inrow As Integer, Chart As String, srcRow As Integer, Saup As String) As Boolean
        Dim sh = sprList.Sheets("표지")
        Dim lines = LabelHead(mpR)
        ' Line two of the header is replaced by the chart and the 시작일자 to 종료일자 range.
        lines(1) = $"{mpR.Chart}  {CellX(sh, Inrow, "시작일자").Text} ~ {CellX(sh, Inrow, "종료일자").Text}"
        For r As Integer = Inrow To sh.RowCount - 1
            ' The first row of another chart ends the label. Unchecked rows of the same chart are
            ' passed over.
            If Trim(CellX(sh, r, "차트").Value) <> Trim(Chart) Then Exit For
            If Not CBool(CellX(sh, r, "C").Value) Then Continue For
            lines.Add($"{CellX(sh, r, "명칭").Text}  {CellX(sh, r, "일투").Text}x{CellX(sh, r, "D").Text} 총{CellX(sh, r, "총").Text} {CellX(sh, r, "용법").Text}")
        Next
        Return PrintLabel(Trim(Chart), lines, PrintMaesu)
    End Function

    ' 첩약: one label per checked order; jy_lilto = 2 marks it printed.
    Private Sub CheopBarcodePrint(Optional rePrint As Boolean = False)
        ' The two-digit business code also selects the database, DBNAME & saup, used for the
        ' update below.
        Dim saup As String = Strings.Left(cmbSaup.Text, 2)
        If Not IsNumeric(saup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If Msg("첩약바코드를 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        Dim done As Boolean = False
        ' The top panel stays disabled while labels print, so the selection cannot change mid-run.
        pnlTop.Enabled = False
        With sprList.Sheets("첩약")
            For r As Integer = 0 To .RowCount - 1
                If Not CBool(.Cells(r, .Columns("C").Index).Value) Then Continue For
                ' The row's order comes from the JyStruct in cell 0's tag, not from the visible
                ' cells.
                Dim c As JyStruct = .Cells(r, 0).Tag
                If c.lilto = "2" AndAlso Not rePrint Then Continue For
                Dim lines = LabelHead(New MixPrintRecord With {.Ymd = c.Ymd, .Chart = c.Chart, .Suname = c.Suname, .Sex = c.Sex, .Age = c.Age, .bsCode = c.bsCode})
                lines.Add($"{c.Myung}  {c.ilto}x{c.Haesu} {c.Yongbup}")
                ' A failed print ends the run. Orders printed before it keep their mark, and later
                ' rows stay unmarked.
                If Not PrintLabel(CStr(c.Auto), lines, 1) Then Exit For
                ' The table name is jy plus the first six characters of Ymd, so each order is
                ' marked in the table matching its own Ymd.
                My_EXECUTE(myCon, $"UPDATE jy{Strings.Left(c.Ymd, 6)} SET jy_lilto = 2 WHERE jy_auto = @Auto", DBNAME & saup, param:=New With {c.Auto})
                done = True
            Next
        End With
        pnlTop.Enabled = True
        ListLoad(0)
        If done Then Msg("첩약바코드 출력을 완료하였습니다.!!", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub AddLabelItem(ByRef mpR As MixPrintRecord, code As Object, name As Object, ilto As Object, haesu As Object, jyAuto As Object)
        ' Each item goes at index Length, so after ReDim (0) the first item lands at 1. ByRef lets
        ' the caller's record see the grown arrays.
        Dim n As Integer = mpR.mixR.Length
        ReDim Preserve mpR.mixR(n)
        ReDim Preserve mpR.codeRecord(n)
        With mpR.mixR(n)
            .ysCode = Trim(code & "")
            .ysMyung = Trim(name & "")
            .Ilto = Trim(ilto & "")
            ' Val gives 0 for blank or non-numeric text, so empty cells produce 0 instead of
            ' throwing.
            .Haesu = CInt(Val(haesu & ""))
            .jyAuto = CLng(Val(jyAuto & ""))
            ' LSet pads or cuts each part to a fixed width: code 8, name 200, dose 8 and count 3
            ' characters, 219 in all.
            mpR.codeRecord(n) = LSet(.ysCode, 8) + LSet(.ysMyung, 200) + LSet(.Ilto, 8) + LSet(CStr(.Haesu), 3)
        End With
    End Sub

    Private Function LabelHead(r As MixPrintRecord) As List(Of String)
        ' The room is characters 4 to 7 of bsCode plus 호, shown only when bsCode is not blank. For
        ' example, "0110305" gives "0305호".
        Return New List(Of String) From {
            $"{If(Trim(r.bsCode) = "", "", Mid(r.bsCode, 4, 4) & "호 ")}{r.Suname} ({r.Sex}/{r.Age})",
            $"{r.Chart}  {sFormat(r.Ymd, "0000-00-00")} {r.time}"}
    End Function

    ' Records the label's orders as printed (chk "2") for the user's department.
    Private Function SavePrinted(r As MixPrintRecord) As Boolean
        ' flAuto and each mix item's jyAuto are saved. Zeros, which come from blank cells, are
        ' left out.
        For Each jyAuto In {CLng(r.flAuto)}.Concat(r.mixR.Skip(1).Select(Function(m) m.jyAuto)).Where(Function(a) a > 0)
            PrintstatusRepository.Save(New Printstatus With {.Ymd = r.Ymd, .JyAuto = jyAuto, .BuCode = CurrentUser.Bu, .Chk = "2", .InUser = CurrentUser.ID, .UpUser = CurrentUser.ID})
        Next
        ' SavePrinted always returns True, so in mixSelect and JusaSelect the result is decided by
        ' PrintLabel.
        Return True
    End Function

    ' Prints copies pages of one label (text lines over a Code 128 barcode) to the default printer; the label is
    ' drawn on a 200 dpi picture first, so its layout does not hang on the printer's units.
    Private Function PrintLabel(code As String, lines As List(Of String), copies As Integer) As Boolean
        ' A blank code is replaced by "0" so the Code 128 writer has content to encode.
        If Trim(code) = "" Then code = "0"
        Dim writer As New ZXing.BarcodeWriter With {.Format = ZXing.BarcodeFormat.CODE_128,
            .Options = New ZXing.Common.EncodingOptions With {.Width = 520, .Height = 80, .Margin = 0, .PureBarcode = True}}
        Dim page As Integer = 0
        ' Height grows 32 px per text line: 3 lines give 200 + 96 = 296 px. Text sits at y = 16 +
        ' 32i, the barcode at 24 + 32n, and its digits at 108 + 32n.
        Using pd As New PrintDocument, img As New Bitmap(600, 200 + 32 * lines.Count)
            img.SetResolution(200, 200)
            Using g = Graphics.FromImage(img), bar = writer.Write(code), f As New Font("NanumGothic", 22, GraphicsUnit.Pixel), fb As New Font("NanumGothic", 25, FontStyle.Bold, GraphicsUnit.Pixel)
                g.Clear(Color.White)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
                For i As Integer = 0 To lines.Count - 1
                    g.DrawString(lines(i), If(i = 0, fb, f), Brushes.Black, 20, 16 + 32 * i)
                Next
                g.DrawImage(bar, 20, 24 + 32 * lines.Count, 520, 80)
                g.DrawString(code, f, Brushes.Black, 20, 108 + 32 * lines.Count)
            End Using
            ' With no selected tab, ?. yields Nothing and the name is just the code after a space.
            pd.DocumentName = $"{stabList.SelectedTab?.Text} {code}"
            ' PaperSize is in hundredths of an inch. At 200 dpi the 600 px width is 3 inches,
            ' which is 300. Likewise img.Height \ 2 turns the 296 px example into 148.
            pd.DefaultPageSettings.PaperSize = New PaperSize("Label", 300, img.Height \ 2)
            AddHandler pd.PrintPage, Sub(s, e)
                                         ' PrintPage draws in hundredths of an inch by default, so
                                         ' 300 by img.Height \ 2 prints the picture at its 200 dpi
                                         ' size.
                                         e.Graphics.DrawImage(img, 0, 0, 300, img.Height \ 2)
                                         page += 1
                                         ' Each call counts one page, and copies of 0 or less
                                         ' still print one.
                                         e.HasMorePages = page < Math.Max(copies, 1)
                                     End Sub
            Try
                ' Print runs the handler before returning, so img and page are still alive inside
                ' the Using.
                pd.Print()
                Return True
            Catch ex As Exception
                Msg("바코드 출력 오류: " & ex.Message, MessageBoxButtons.OK, 4, "")
                Return False
            End Try
        End Using
    End Function
End Class
