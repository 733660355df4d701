' Replacement for the maker's library cspModComSpread (modComSpread), written from its callers in lannoLia:
' FpSpread helpers for cells by column tag, borders, selection, sorting, header search,
' printing (through the spread's PrintSheet) and Excel export (through NPOI).
Imports System.IO
Imports System.Runtime.CompilerServices
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports NPOI.XSSF.UserModel

Namespace cspModComSpread
    Partial Public Module modComSpread
        Private Function ColIndex(sheet As SheetView, col As Object) As Integer
            If TypeOf col Is String Then Return sheet.Columns(CStr(col)).Index
            Return CInt(col)
        End Function

        ''' <summary>The cell at row r and column col (an index, or a column Tag).</summary>
        <Extension>
        Public Function CellX(sheet As SheetView, r As Integer, col As Object) As Cell
            Return sheet.Cells(r, ColIndex(sheet, col))
        End Function

        ''' <summary>The cell range from (r, col) to (r2, col2); columns by index or Tag.</summary>
        <Extension>
        Public Function CellX(sheet As SheetView, r As Integer, col As Object, r2 As Integer, col2 As Object) As Cell
            Return sheet.Cells(r, ColIndex(sheet, col), r2, ColIndex(sheet, col2))
        End Function

        ''' <summary>Gives every spread on the form the plain arrow cursor.</summary>
        Public Sub SpreadSetCursor(ctl As Control)
            For Each c As Control In ctl.Controls
                If TypeOf c Is FpSpread Then c.Cursor = Cursors.Arrow
                SpreadSetCursor(c)
            Next
        End Sub

        ''' <summary>Sets the chosen sides of the range's border to side (Nothing: thin black line); other sides get none.</summary>
        Public Sub BorderSet(sheet As SheetView, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, side As ComplexBorderSide,
                             bLeft As Boolean, bTop As Boolean, bRight As Boolean, bBottom As Boolean)
            If r2 < r1 OrElse c2 < c1 OrElse r1 < 0 Then Return
            If side Is Nothing Then side = New ComplexBorderSide(ComplexBorderSideStyle.ThinLine, Color.Black)
            Dim none As New ComplexBorderSide(ComplexBorderSideStyle.None)
            sheet.Cells(r1, c1, r2, c2).Border = New ComplexBorder(If(bLeft, side, none), If(bTop, side, none), If(bRight, side, none), If(bBottom, side, none))
        End Sub

        ''' <summary>True when the user has selected a block (more than one cell) on the sheet.</summary>
        Public Function IsBlockedSpread(spr As FpSpread, sheetIndex As Integer) As Boolean
            Dim sel = spr.Sheets(sheetIndex).GetSelections()
            If sel Is Nothing OrElse sel.Length = 0 Then Return False
            Return sel.Length > 1 OrElse sel(0).RowCount <> 1 OrElse sel(0).ColumnCount <> 1
        End Function

        ''' <summary>Every cell of the sheet's selection (the active cell when nothing is selected).</summary>
        Public Function GetSelectionCells(sheet As SheetView) As List(Of Cell)
            Dim list As New List(Of Cell)
            Dim sel = sheet.GetSelections()
            If sel Is Nothing OrElse sel.Length = 0 Then
                If sheet.ActiveRowIndex >= 0 AndAlso sheet.ActiveColumnIndex >= 0 Then list.Add(sheet.Cells(sheet.ActiveRowIndex, sheet.ActiveColumnIndex))
                Return list
            End If
            For Each rg As CellRange In sel
                Dim r0 = Math.Max(rg.Row, 0), c0 = Math.Max(rg.Column, 0)
                Dim r1 = If(rg.Row < 0, sheet.RowCount, rg.Row + rg.RowCount) - 1
                Dim c1 = If(rg.Column < 0, sheet.ColumnCount, rg.Column + rg.ColumnCount) - 1
                For r = r0 To r1
                    For c = c0 To c1
                        list.Add(sheet.Cells(r, c))
                    Next
                Next
            Next
            Return list
        End Function

        ''' <summary>Header click on a check-box column: checks every row, or clears them all when all are checked.</summary>
        Public Sub CheckAll_SpreadHeader(spr As FpSpread, e As CellClickEventArgs)
            Dim sheet = spr.ActiveSheet
            Dim allOn As Boolean = sheet.RowCount > 0
            For r = 0 To sheet.RowCount - 1
                Dim v = sheet.Cells(r, e.Column).Value
                If Not (If(TypeOf v Is Boolean, CBool(v), Val(v & "") <> 0 OrElse UCase(v & "") = "TRUE")) Then allOn = False : Exit For
            Next
            For r = 0 To sheet.RowCount - 1
                If Not sheet.Cells(r, e.Column).Locked Then sheet.Cells(r, e.Column).Value = Not allOn
            Next
        End Sub

        ''' <summary>Portrait when the visible columns fit the width of an A4 page, landscape when not.</summary>
        Public Sub SetAutoPrintOrientation(sheet As SheetView)
            Dim w As Single = 0
            For c = 0 To sheet.ColumnCount - 1
                If sheet.Columns(c).Visible Then w += sheet.Columns(c).Width
            Next
            sheet.PrintInfo.Orientation = If(w > 760, PrintOrientation.Landscape, PrintOrientation.Portrait)
        End Sub

        Private ReadOnly sortState As New Dictionary(Of SheetView, KeyValuePair(Of Integer, Boolean))

        ''' <summary>Sorts the active sheet on the clicked column; a second click on it reverses the order.</summary>
        Public Sub SpreadSort(spr As FpSpread, e As CellClickEventArgs)
            Dim sheet = spr.ActiveSheet
            Dim asc As Boolean = True
            Dim last As KeyValuePair(Of Integer, Boolean)
            If sortState.TryGetValue(sheet, last) AndAlso last.Key = e.Column Then asc = Not last.Value
            sortState(sheet) = New KeyValuePair(Of Integer, Boolean)(e.Column, asc)
            sheet.SortRows(e.Column, asc, True)
        End Sub

        ''' <summary>Lays ctl over the column-header cell (headerRow, column) of the sheet, for a header filter.</summary>
        Public Sub SprHeader_Ctrl(spr As FpSpread, column As Integer, ctl As Control, sheetIndex As Integer, headerRow As Integer)
            Dim sheet = spr.Sheets(sheetIndex)
            Dim x As Single = 1, y As Single = 1
            If sheet.RowHeader.Visible Then
                For c = 0 To sheet.RowHeader.ColumnCount - 1
                    x += sheet.RowHeader.Columns(c).Width
                Next
            End If
            For c = spr.GetViewportLeftColumn(0) To column - 1
                If sheet.Columns(c).Visible Then x += sheet.Columns(c).Width
            Next
            For r = 0 To headerRow - 1
                y += sheet.ColumnHeader.Rows(r).Height
            Next
            Dim p = ctl.Parent.PointToClient(spr.PointToScreen(New Point(CInt(x), CInt(y))))
            ctl.Bounds = New Rectangle(p.X, p.Y, CInt(Math.Max(sheet.Columns(column).Width, 40)), ctl.Height)
            ctl.BringToFront()
        End Sub

        ''' <summary>Right-click header search: asks for a text and moves to the next row whose cell in column holds it.</summary>
        Public Sub SprSearchShow(spr As FpSpread, sheetIndex As Integer, column As Integer, title As String)
            Dim sheet = spr.Sheets(sheetIndex)
            Dim s = Trim(InputBox("찾을 내용을 입력하세요.", "[" & title & "] 검색"))
            If s = "" Then Return
            Dim start = Math.Max(sheet.ActiveRowIndex, -1)
            For k = 1 To sheet.RowCount
                Dim r = (start + k) Mod sheet.RowCount
                If InStr(sheet.Cells(r, column).Text & "", s, CompareMethod.Text) > 0 Then
                    sheet.SetActiveCell(r, column)
                    spr.ShowCell(0, 0, r, column, VerticalPosition.Center, HorizontalPosition.Nearest)
                    Return
                End If
            Next
            MsgBox("'" & s & "' 을(를) 찾지 못했습니다.", MsgBoxStyle.Information, title)
        End Sub

#Region "print and Excel"
        ''' <summary>Prints a sheet (the active one when sheetIndex is -1), reporting a failure instead of throwing.</summary>
        <Extension>
        Public Sub SafePrint(target As FpSpread, spr As FpSpread, Optional sheetIndex As Integer = -1)
            Try
                spr.PrintSheet(If(sheetIndex < 0, spr.ActiveSheetIndex, sheetIndex))
            Catch ex As Exception
                MessageBox.Show("출력 중 오류가 발생했습니다." & vbNewLine & ex.Message, "출력", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        ''' <summary>Asks for a file name and writes the active sheet's visible columns (with the header rows when
        ''' withHeader) to an Excel workbook.</summary>
        Public Function SaveExcel(title As String, spr As FpSpread, Optional withHeader As Boolean = True) As Boolean
            Using dlg As New SaveFileDialog With {.Filter = "Excel (*.xlsx)|*.xlsx", .FileName = title & ".xlsx"}
                If dlg.ShowDialog() <> DialogResult.OK Then Return False
                Return SaveExcelFile(dlg.FileName, spr.ActiveSheet, withHeader)
            End Using
        End Function

        Public Function SaveExcelFile(fileName As String, sheet As SheetView, withHeader As Boolean) As Boolean
            Dim wb As New XSSFWorkbook()
            Dim ws = wb.CreateSheet(If(sheet.SheetName = "", "Sheet1", sheet.SheetName))
            Dim cols As New List(Of Integer)
            For c = 0 To sheet.ColumnCount - 1
                If sheet.Columns(c).Visible Then cols.Add(c)
            Next
            Dim rowOut = 0
            ' The column-header rows that carry text (the names; a blank filter row stays out).
            For h = 0 To If(withHeader, sheet.ColumnHeader.RowCount - 1, -1)
                Dim texts = cols.Select(Function(c) sheet.ColumnHeader.Cells(h, c).Text & "").ToList()
                If texts.All(Function(t) Trim(t) = "") Then Continue For
                Dim hr = ws.CreateRow(rowOut)
                For i = 0 To cols.Count - 1
                    hr.CreateCell(i).SetCellValue(texts(i))
                Next
                rowOut += 1
            Next
            For r = 0 To sheet.RowCount - 1
                If Not sheet.Rows(r).Visible Then Continue For
                Dim xr = ws.CreateRow(rowOut)
                For i = 0 To cols.Count - 1
                    Dim v = sheet.Cells(r, cols(i)).Value
                    If v Is Nothing OrElse IsDBNull(v) Then Continue For
                    If TypeOf v Is Boolean Then v = If(CBool(v), "1", "")
                    If IsNumeric(v) AndAlso Not TypeOf v Is String Then
                        xr.CreateCell(i).SetCellValue(CDbl(v))
                    Else
                        xr.CreateCell(i).SetCellValue(sheet.Cells(r, cols(i)).Text & "")
                    End If
                Next
                rowOut += 1
            Next
            Try
                Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                    wb.Write(fs)
                End Using
                Return True
            Catch ex As IOException
                MessageBox.Show("파일을 저장할 수 없습니다." & vbNewLine & ex.Message, "엑셀", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return False
            End Try
        End Function
#End Region
    End Module

    ''' <summary>One-call print of a sheet under a title and a left/centre/right header line.</summary>
    Public Class clsSpreadPrint
        Public Shared Sub EasyPrint(spr As FpSpread, sheetIndex As Integer, title As String, headLeft As String, headCenter As String,
                                    headRight As String, orientation As PrintOrientation, colHeader As PrintHeader, rowHeader As PrintHeader,
                                    showGrid As Boolean, preview As Boolean)
            Dim pi = spr.Sheets(sheetIndex).PrintInfo
            pi.JobName = title
            pi.Header = "/c/fz""14""/fb1" & title & "/n/fz""9""/fb0/l" & headLeft & "/c" & headCenter & "/r" & headRight
            pi.Orientation = orientation
            pi.ShowColumnHeader = colHeader
            pi.ShowRowHeader = rowHeader
            pi.ShowGrid = showGrid
            pi.Preview = preview
            modComSpread.SafePrint(spr, spr, sheetIndex)
        End Sub
    End Class
End Namespace
