' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' SaveExcel: writes every sheet's cells (and optionally its headers) into a workbook through NPOI.
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util

Namespace FarPoint.Win.Spread
    Friend Class ExcelWriter
        Friend Shared Function Save(spread As FpSpread, fileName As String, flags As FarPoint.Excel.ExcelSaveFlags) As Boolean
            Dim wb As IWorkbook = If(IO.Path.GetExtension(fileName).ToLower() = ".xlsx", New NPOI.XSSF.UserModel.XSSFWorkbook(), CType(New NPOI.HSSF.UserModel.HSSFWorkbook(), IWorkbook))
            ' Only the two custom-header flags are read, and any other ExcelSaveFlags value
            ' changes nothing here. Spread's own export also carries cell formatting, which this
            ' writer leaves out: it writes only plain values, header text, merged ranges and
            ' column widths.
            Dim colHeaders = (flags And FarPoint.Excel.ExcelSaveFlags.SaveCustomColumnHeaders) <> 0
            Dim rowHeaders = (flags And FarPoint.Excel.ExcelSaveFlags.SaveCustomRowHeaders) <> 0
            Dim names As New HashSet(Of String)
            For Each sv In spread.Sheets
                Dim nm = WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrEmpty(sv.SheetName), "Sheet", sv.SheetName))
                Dim baseName = nm, n = 1
                While names.Contains(nm) : n += 1 : nm = baseName & n : End While
                names.Add(nm)
                Dim ws = wb.CreateSheet(nm)
                Dim r0 = If(colHeaders, sv.ColumnHeader.RowCount, 0)
                Dim c0 = If(rowHeaders, sv.RowHeader.ColumnCount, 0)
                If colHeaders Then
                    For hr = 0 To sv.ColumnHeader.RowCount - 1
                        Dim row = ws.CreateRow(hr)
                        For c = 0 To sv.ColumnCount - 1
                            Dim t = sv.ColumnHeader.GetText(hr, c)
                            If t <> "" Then row.CreateCell(c + c0).SetCellValue(t)
                        Next
                    Next
                    For Each sp In sv.ColumnHeader.Spans
                        AddMerge(ws, sp.Row, sp.Column + c0, sp.RowCount, sp.ColumnCount)
                    Next
                End If
                Dim last = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                For r = 0 To last
                    Dim row = ws.CreateRow(r + r0)
                    If rowHeaders Then
                        For hc = 0 To sv.RowHeader.ColumnCount - 1
                            Dim t = sv.RowHeader.GetText(r, hc)
                            If t <> "" Then row.CreateCell(hc).SetCellValue(t)
                        Next
                    End If
                    For c = 0 To sv.ColumnCount - 1
                        Dim v = sv.GetValue(r, c)
                        If v Is Nothing OrElse IsDBNull(v) OrElse TypeOf v Is Image Then Continue For
                        Dim cell = row.CreateCell(c + c0)
                        If TypeOf v Is Boolean Then
                            cell.SetCellValue(CBool(v))
                        ElseIf FarPoint.Win.Spread.CellType.BaseCellType.IsNumber(v) Then
                            cell.SetCellValue(CDbl(v))
                        Else
                            cell.SetCellValue(sv.GetText(r, c))
                        End If
                    Next
                Next
                For Each sp In sv.Spans
                    If sp.Row <= last Then AddMerge(ws, sp.Row + r0, sp.Column + c0, sp.RowCount, sp.ColumnCount)
                Next
                For c = 0 To sv.ColumnCount - 1
                    Dim col = sv.ColList_(c)
                    ws.SetColumnWidth(c + c0, Math.Min(255 * 256, CInt(If(col.Visible, col.Width, 0) * 256 / 7)))
                    If Not col.Visible Then ws.SetColumnHidden(c + c0, True)
                Next
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                wb.Write(fs)
            End Using
            Return True
        End Function
        Private Shared Sub AddMerge(ws As ISheet, r As Integer, c As Integer, rc As Integer, cc As Integer)
            If rc <= 1 AndAlso cc <= 1 Then Return
            ws.AddMergedRegion(New CellRangeAddress(r, r + rc - 1, c, c + cc - 1))
        End Sub
    End Class
End Namespace
