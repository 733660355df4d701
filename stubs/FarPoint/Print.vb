' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' PrintInfo and the printing of a sheet through a PrintDocument (header/footer text, column headers, cells).
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Public Enum Centering
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Class PrintMargin
        Public Property Top As Integer = 50
        Public Property Bottom As Integer = 50
        Public Property Left As Integer = 50
        Public Property Right As Integer = 50
        Public Property Header As Integer
        Public Property Footer As Integer
    End Class

    Public MustInherit Class SmartPrintRule
        Public Property ResetOption As ResetOption
    End Class
    Public Class ScaleRule
        Inherits SmartPrintRule
        Public Property StartFactor As Single
        Public Property EndFactor As Single
        Public Property Interval As Single
        Public Sub New(resetOption As ResetOption, startFactor As Single, endFactor As Single, interval As Single)
            Me.ResetOption = resetOption : Me.StartFactor = startFactor : Me.EndFactor = endFactor : Me.Interval = interval
        End Sub
    End Class
    Public Class LandscapeRule
        Inherits SmartPrintRule
        Public Sub New(resetOption As ResetOption)
            Me.ResetOption = resetOption
        End Sub
    End Class
    Public Class SmartPrintRulesCollection
        Inherits List(Of SmartPrintRule)
    End Class

    Public Class PrintInfo
        Public Property Header As String = ""
        Public Property Footer As String = ""
        Public Property JobName As String = ""
        ' Printer name; empty prints on the default printer.
        Public Property Printer As String = ""
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property PrintType As PrintType = PrintType.All
        Public Property Margin As New PrintMargin
        Public Property SmartPrintRules As New SmartPrintRulesCollection
        ''' <summary>
        ''' UseSmartPrint, SmartPrintRules, SmartPrintPagesWide, SmartPrintPagesTall, ShowShadows,
        ''' ShowBorder and PrintType are stored, but this stub's printer never reads them. It
        ''' therefore prints every data row from row 0 to the last non-empty row in one layout,
        ''' unlike FarPoint Spread, which applies smart-print rules and the chosen print type.
        ''' </summary>
        Public Property UseSmartPrint As Boolean
        Public Property SmartPrintPagesWide As Integer = 1
        Public Property SmartPrintPagesTall As Integer = 1
        Public Property ShowShadows As Boolean = True
        Public Property ShowGrid As Boolean = True
        Public Property ShowColor As Boolean = True
        Public Property ShowBorder As Boolean = True
        Public Property ShowRowHeader As PrintHeader = PrintHeader.Show
        Public Property ShowColumnHeader As PrintHeader = PrintHeader.Show
        Public Property Centering As Centering = Centering.None
        ''' <summary>
        ''' Preview is never read in this stub, so Print always sends the pages straight to the
        ''' printer, whereas FarPoint Spread shows a print preview when it is set.
        ''' </summary>
        Public Property Preview As Boolean
    End Class

    ' Lays a sheet out on pages: header text, the column header on every page, rows down the pages, footer text.
    Friend Class SpreadPrinter
        Private ReadOnly sv As SheetView
        Private ReadOnly info As PrintInfo
        Private ReadOnly font As Font
        Private ReadOnly lastRow As Integer
        Private ReadOnly cols As New List(Of Integer)
        Private nextRow As Integer
        Private page As Integer
        Private pages As Integer = 1

        Private Sub New(spread As FpSpread, sheet As SheetView)
            sv = sheet
            info = If(sheet.PrintInfo, New PrintInfo)
            font = If(spread?.Font, Control.DefaultFont)
            lastRow = sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For c = 0 To sheet.ColumnCount - 1
                If sheet.ColList_(c).Visible AndAlso sheet.ColList_(c).Width > 0 Then cols.Add(c)
            Next
        End Sub

        Friend Shared Sub Print(spread As FpSpread, sheet As SheetView)
            Dim p As New SpreadPrinter(spread, sheet)
            Using doc As New PrintDocument()
                doc.DocumentName = If(p.info.JobName <> "", p.info.JobName, If(sheet.SheetName, "Spread"))
                doc.PrintController = New StandardPrintController()
                If p.info.Printer <> "" Then doc.PrinterSettings.PrinterName = p.info.Printer
                If p.info.Orientation = PrintOrientation.Landscape Then doc.DefaultPageSettings.Landscape = True
                If p.info.Orientation = PrintOrientation.Portrait Then doc.DefaultPageSettings.Landscape = False
                Dim m = p.info.Margin
                doc.DefaultPageSettings.Margins = New Margins(m.Left, m.Right, m.Top, m.Bottom)
                AddHandler doc.BeginPrint, Sub()
                                               p.nextRow = 0
                                               p.page = 0
                                           End Sub
                AddHandler doc.PrintPage, AddressOf p.PrintPage
                doc.Print()
            End Using
        End Sub

        Private Function RowH(r As Integer) As Integer
            Return If(sv.RowList_(r).Visible, CInt(sv.RowList_(r).Height), 0)
        End Function

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            page += 1
            ' Work in points (Mono's printer graphics draw text in points whatever the page unit): margins come in 1/100
            ' inch, the sheet's sizes in screen pixels (0.75 point each at 96 dpi).
            Dim g = e.Graphics
            g.PageUnit = GraphicsUnit.Point
            ' The page less the margins, from the sheet's own margins (Mono's MarginBounds swaps them on landscape pages).
            Dim pw = e.PageBounds.Width, ph = e.PageBounds.Height, m = info.Margin
            If e.PageSettings.Landscape AndAlso pw < ph Then pw = e.PageBounds.Height : ph = e.PageBounds.Width
            Dim bounds As New RectangleF(m.Left * 0.72F, m.Top * 0.72F, (pw - m.Left - m.Right) * 0.72F, (ph - m.Top - m.Bottom) * 0.72F)
            ' Margin.Top is above the header, Margin.Header between the header and the sheet (Footer likewise at the bottom).
            Dim y As Single = bounds.Top + If(String.IsNullOrEmpty(info.Header), 0, MeasureLines(g, info.Header, bounds.Width) + info.Margin.Header * 0.72F)
            Dim rhw = 0
            If info.ShowRowHeader = PrintHeader.Show AndAlso sv.RowHeader.Visible Then
                For Each hc In sv.RowHeader.HCols : rhw += CInt(hc.Width) : Next
            End If
            Dim totalW = rhw
            For Each c In cols : totalW += CInt(sv.ColList_(c).Width) : Next
            ' The stub shrinks the whole sheet so that all printed columns fit one page width, and
            ' it caps the scale at 0.75 (pixels to points). FarPoint Spread without smart printing
            ' instead carries wide sheets over onto further pages.
            Dim scale = Math.Min(0.75F, CSng(bounds.Width / Math.Max(1, totalW)))
            Dim footerH = If(String.IsNullOrEmpty(info.Footer), 0, MeasureLines(g, info.Footer, bounds.Width) + info.Margin.Footer * 0.72F)
            Dim left As Single = bounds.Left
            ' Only horizontal centering takes effect here: Centering.Vertical, and the vertical
            ' half of Both, leave the rows at the top, unlike FarPoint Spread, which also centres
            ' vertically.
            If info.Centering = Centering.Horizontal OrElse info.Centering = Centering.Both Then left += (bounds.Width - totalW * scale) / 2
            Dim avail = (bounds.Bottom - footerH - y) / scale
            Dim grid As New Pen(If(info.ShowGrid, Color.Gray, Color.Transparent))
            Dim showCH = info.ShowColumnHeader = PrintHeader.Show AndAlso sv.ColumnHeader.Visible
            Dim yy = 0
            If showCH Then
                For Each hrow In sv.ColumnHeader.HRows
                    If hrow.Visible Then yy += CInt(hrow.Height)
                Next
            End If
            If page = 1 Then
                ' pages for /pc: the same cut into pages as below
                pages = 0
                Dim k = 0
                Do
                    pages += 1
                    Dim yk = yy, f0 = k
                    While k <= lastRow AndAlso (yk + RowH(k) <= avail OrElse k = f0)
                        yk += RowH(k) : k += 1
                    End While
                Loop While k <= lastRow
            End If
            DrawHeaderText(g, info.Header, bounds, bounds.Top, True)
            Dim state = g.Save()
            g.TranslateTransform(left, y)
            g.ScaleTransform(scale, scale)
            yy = 0
            ' column header
            If showCH Then
                Dim ch = sv.ColumnHeader
                For hr = 0 To ch.RowCount - 1
                    If Not ch.HRows(hr).Visible Then Continue For
                    Dim h = CInt(ch.HRows(hr).Height)
                    Dim x = rhw
                    For Each c In cols
                        Dim w = CInt(sv.ColList_(c).Width)
                        Dim sp = ch.GetSpanCell(hr, c)
                        If sp Is Nothing OrElse (sp.Row = hr AndAlso sp.Column = c) Then
                            Dim rect As New Rectangle(x, yy, w, h)
                            If sp IsNot Nothing Then rect = New Rectangle(x, yy, SpanW(sp), SpanHeaderH(sp))
                            g.FillRectangle(If(info.ShowColor, SystemBrushes.Control, Brushes.White), rect)
                            Dim ha = ch.EffHAlign(hr, c)
                            If ha = CellHorizontalAlignment.General Then ha = CellHorizontalAlignment.Center
                            FarPoint.Win.Spread.CellType.BaseCellType.DrawText(g, rect, ch.GetText(hr, c), If(ch.EffFont(hr, c), font), Color.Black, ha, ch.EffVAlign(hr, c), True)
                            g.DrawRectangle(Pens.Gray, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                        End If
                        x += w
                    Next
                    yy += h
                Next
            End If
            ' rows
            Dim first = nextRow
            Dim r = nextRow
            While r <= lastRow
                Dim h = RowH(r)
                If yy + h > avail AndAlso r > first Then Exit While
                If h > 0 Then
                    Dim x = 0
                    If rhw > 0 Then
                        Dim rect As New Rectangle(0, yy, rhw, h)
                        g.FillRectangle(SystemBrushes.Control, rect)
                        FarPoint.Win.Spread.CellType.BaseCellType.DrawText(g, rect, If(sv.RowHeader.GetText(r, sv.RowHeader.ColumnCount - 1) <> "", sv.RowHeader.GetText(r, sv.RowHeader.ColumnCount - 1), CStr(r + 1)), font, Color.Black, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
                        g.DrawRectangle(Pens.Gray, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
                        x = rhw
                    End If
                    For Each c In cols
                        Dim w = CInt(sv.ColList_(c).Width)
                        Dim sp = sv.GetSpanCell(r, c)
                        If sp Is Nothing Then
                            FpSpread.PaintCell(g, sv, sv, r, c, New Rectangle(x, yy, w, h), font, Color.White, grid)
                        ElseIf c = sp.Column AndAlso r = Math.Max(sp.Row, first) Then
                            Dim hh = 0
                            For k = r To Math.Min(sp.Row + sp.RowCount - 1, lastRow)
                                If yy + hh + RowH(k) > avail AndAlso k > r Then Exit For
                                hh += RowH(k)
                            Next
                            FpSpread.PaintCell(g, sv, sv, sp.Row, sp.Column, New Rectangle(x, yy, SpanW(sp), hh), font, Color.White, grid)
                        End If
                        x += w
                    Next
                End If
                yy += h
                r += 1
            End While
            nextRow = r
            grid.Dispose()
            g.Restore(state)
            If footerH > 0 Then DrawHeaderText(g, info.Footer, bounds, bounds.Bottom - MeasureLines(g, info.Footer, bounds.Width), False)
            e.HasMorePages = nextRow <= lastRow
        End Sub

        Private Function SpanW(sp As CellRange) As Integer
            Dim w = 0
            For Each c In cols
                If c >= sp.Column AndAlso c < sp.Column + sp.ColumnCount Then w += CInt(sv.ColList_(c).Width)
            Next
            Return w
        End Function
        Private Function SpanHeaderH(sp As CellRange) As Integer
            Dim h = 0
            For k = sp.Row To Math.Min(sp.Row + sp.RowCount, sv.ColumnHeader.RowCount) - 1 : h += CInt(sv.ColumnHeader.HRows(k).Height) : Next
            Return h
        End Function

        ' FarPoint header codes: /l /c /r align, /n new line, /fn"name" /fz"size" /fb0|1 /fi0|1 /fu0|1 font, /p page, /pc pages, /ds /dl date, /ts /tl time.
        Private Class Run
            Public Text As String
            Public Align As Integer
            Public Font As Font
        End Class
        Private Function ParseLines(s As String) As List(Of List(Of Run))
            Dim lines As New List(Of List(Of Run)) From {New List(Of Run)}
            Dim fname = font.Name, fsize = font.Size, bold = False, italic = False, under = False
            Dim align = 0
            Dim sb As New Text.StringBuilder
            Dim flush = Sub()
                            If sb.Length = 0 Then Return
                            Dim st = If(bold, FontStyle.Bold, FontStyle.Regular) Or If(italic, FontStyle.Italic, FontStyle.Regular) Or If(under, FontStyle.Underline, FontStyle.Regular)
                            lines(lines.Count - 1).Add(New Run With {.Text = sb.ToString(), .Align = align, .Font = New Font(fname, fsize, st)})
                            sb.Clear()
                        End Sub
            Dim quoted = Function(ByRef i As Integer) As String
                             If i < s.Length AndAlso s(i) = """"c Then
                                 Dim j = s.IndexOf(""""c, i + 1)
                                 If j < 0 Then j = s.Length
                                 Dim v = s.Substring(i + 1, j - i - 1)
                                 i = j + 1
                                 Return v
                             End If
                             Return ""
                         End Function
            Dim k = 0
            While k < s.Length
                Dim ch = s(k)
                If ch <> "/"c OrElse k + 1 >= s.Length Then sb.Append(ch) : k += 1 : Continue While
                Dim n = s(k + 1)
                Select Case Char.ToLower(n)
                    Case "l"c, "c"c, "r"c
                        flush() : align = "lcr".IndexOf(Char.ToLower(n)) : k += 2
                    Case "n"c
                        flush() : lines.Add(New List(Of Run)) : k += 2
                    Case "p"c
                        If k + 2 < s.Length AndAlso Char.ToLower(s(k + 2)) = "c"c Then sb.Append(pages.ToString()) : k += 3 Else sb.Append(page.ToString()) : k += 2
                    Case "d"c
                        ' /ds and /dl always use fixed yyyy-MM-dd patterns here, and /ts and /tl
                        ' below both give HH:mm, instead of the current culture's short and long
                        ' date and time formats that FarPoint Spread uses.
                        sb.Append(Date.Now.ToString(If(k + 2 < s.Length AndAlso s(k + 2) = "l"c, "yyyy-MM-dd dddd", "yyyy-MM-dd"))) : k += 3
                    Case "t"c
                        sb.Append(Date.Now.ToString("HH:mm")) : k += 3
                    Case "f"c
                        flush()
                        Dim kind = If(k + 2 < s.Length, Char.ToLower(s(k + 2)), " "c)
                        k += 3
                        Select Case kind
                            Case "n"c : Dim v = quoted(k) : If v <> "" Then fname = v
                            Case "z"c : Dim v = quoted(k) : Dim f As Single : If Single.TryParse(v, f) Then fsize = f
                            Case "b"c : bold = k < s.Length AndAlso s(k) = "1"c : k += 1
                            Case "i"c : italic = k < s.Length AndAlso s(k) = "1"c : k += 1
                            Case "u"c : under = k < s.Length AndAlso s(k) = "1"c : k += 1
                            Case "s"c, "k"c : k += 1
                            Case Else
                                If Char.IsDigit(kind) Then Exit Select
                                k -= 1
                        End Select
                    Case "/"c
                        sb.Append("/"c) : k += 2
                    Case Else
                        sb.Append(ch) : k += 1
                End Select
            End While
            flush()
            Return lines
        End Function
        Private Function LineHeight(g As Graphics, line As List(Of Run)) As Single
            Dim h As Single = font.GetHeight(g)
            For Each r In line : h = Math.Max(h, r.Font.GetHeight(g)) : Next
            Return h
        End Function
        ' Widths of the line's left, center and right parts.
        Private Shared Function PartWidths(g As Graphics, line As List(Of Run)) As Single()
            Dim w(2) As Single
            For Each r In line : w(r.Align) += g.MeasureString(r.Text, r.Font).Width : Next
            Return w
        End Function
        Private Const Gap As Single = 12
        ' A line whose parts would overlap is drawn smaller so that they fit side by side.
        Private Shared Function LineScale(w As Single(), width As Single) As Single
            Dim total = w(0) + w(1) + w(2) + If(w(0) > 0 AndAlso w(1) > 0, Gap, 0) + If(w(2) > 0 AndAlso w(0) + w(1) > 0, Gap, 0)
            If w(1) > 0 Then total = Math.Max(total, w(1) + 2 * Math.Max(w(0), w(2)) + 2 * Gap)
            Return If(total > width, width / total, 1.0F)
        End Function
        Private Function MeasureLines(g As Graphics, s As String, width As Single) As Single
            Dim t As Single = 0
            For Each l In ParseLines(s) : t += LineHeight(g, l) * LineScale(PartWidths(g, l), width) : Next
            Return t + 4
        End Function
        Private Function DrawHeaderText(g As Graphics, s As String, bounds As RectangleF, y As Single, isHeader As Boolean) As Single
            If String.IsNullOrEmpty(s) Then Return 0
            Dim y0 = y
            For Each line In ParseLines(s)
                Dim w = PartWidths(g, line)
                Dim k = LineScale(w, bounds.Width), h = LineHeight(g, line)
                Dim st = g.Save()
                g.TranslateTransform(bounds.Left, y)
                g.ScaleTransform(k, k)
                Dim width = bounds.Width / k
                For a = 0 To 2
                    Dim x As Single = If(a = 0, 0, If(a = 1, (width - w(1)) / 2, width - w(2)))
                    For Each p In line.Where(Function(r) r.Align = a)
                        FarPoint.Win.Spread.CellType.BaseCellType.DrawAt(g, p.Text, p.Font, Brushes.Black, x, h - g.MeasureString(p.Text, p.Font).Height)
                        x += g.MeasureString(p.Text, p.Font).Width
                    Next
                Next
                g.Restore(st)
                y += h * k
            Next
            Return y - y0 + 4
        End Function
    End Class
End Namespace
