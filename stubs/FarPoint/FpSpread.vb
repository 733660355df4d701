' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' The grid control: paints the active sheet, takes clicks and typing, raises the grid's events.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Public Class FpSpread
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Event CellClick As EventHandler(Of CellClickEventArgs)
        Public Event CellDoubleClick As EventHandler(Of CellClickEventArgs)
        Public Event ButtonClicked As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditChange As EventHandler(Of EditorNotifyEventArgs)
        Public Event EditModeOn As EventHandler
        Public Event EditModeOff As EventHandler
        Public Event LeaveCell As EventHandler(Of LeaveCellEventArgs)
        Public Event DialogKey As EventHandler(Of DialogKeyEventArgs)
        Public Event TextTipFetch As EventHandler(Of TextTipFetchEventArgs)
        Public Event TopChange As EventHandler(Of TopChangeEventArgs)
        Public Event ActiveSheetChanged As EventHandler

        Private ReadOnly _sheets As SheetViewCollection
        Private _active As Integer
        Private ReadOnly vbar As New SpreadVScrollBar
        Private ReadOnly hbar As New SpreadHScrollBar
        Private ReadOnly tip As New ToolTip
        Private editor As Control
        Private editRow, editCol As Integer
        Private editSheet As SheetView
        Private tipCell As String = ""
        Private dragAnchor As Point = New Point(-1, -1)
        Private syncing As Boolean
        Private ReadOnly view As SpreadView

        Public Sub New()
            _sheets = New SheetViewCollection(Me)
            view = New SpreadView(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or
                     ControlStyles.ResizeRedraw Or ControlStyles.Selectable, True)
            BackColor = SystemColors.Control
            vbar.Visible = False : hbar.Visible = False
            Controls.Add(vbar) : Controls.Add(hbar)
            AddHandler vbar.ValueChanged, Sub() If Not syncing Then SetTop(vbar.Value)
            AddHandler hbar.ValueChanged, Sub() If Not syncing AndAlso ActiveSheet IsNot Nothing Then ActiveSheet.LeftCol = hbar.Value : EndEdit(True) : Invalidate()
        End Sub

#Region "Properties"
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return _sheets
            End Get
        End Property
        Public Property ActiveSheetIndex As Integer
            Get
                Return _active
            End Get
            Set(v As Integer)
                If v < 0 OrElse v >= _sheets.Count OrElse v = _active Then Return
                EndEdit(True)
                _active = v
                SyncBars() : Invalidate()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ActiveSheet As SheetView
            Get
                Return If(_active < _sheets.Count, _sheets(_active), Nothing)
            End Get
            Set(v As SheetView)
                Dim i = _sheets.IndexOf(v)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property
        Public Property Skin As SpreadSkin
        Public Property BorderStyle As BorderStyle = BorderStyle.FixedSingle
        Public Property FocusRenderer As Object
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property TabStripPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Public Property TabStripInsertTab As Boolean = True
        Public Property TabStripRatio As Double = 0.5
        Public ReadOnly Property TabStrip As New FpTabStrip
        Public Property TextTipPolicy As TextTipPolicy = TextTipPolicy.Off
        Public ReadOnly Property TextTipAppearance As New TextTipAppearance
        Public Property EditModeReplace As Boolean
        Public Property RetainSelectionBlock As Boolean = True
        Public Property PaintSelectionHeader As Boolean = True
        Public ReadOnly Property NamedStyles As New NamedStyleCollection
        Public ReadOnly Property HorizontalScrollBar As SpreadHScrollBar
            Get
                Return hbar
            End Get
        End Property
        Public ReadOnly Property VerticalScrollBar As SpreadVScrollBar
            Get
                Return vbar
            End Get
        End Property
        Public ReadOnly Property EditMode As Boolean
            Get
                Return editor IsNot Nothing
            End Get
        End Property
#End Region

        Private barsDirty As Boolean = True
        Friend Sub SheetChanged(sv As SheetView)
            If sv Is ActiveSheet Then
                barsDirty = True
                If IsHandleCreated Then Invalidate()
            End If
        End Sub
        Friend Sub SheetHidden(sv As SheetView)
            If sv IsNot ActiveSheet Then Return
            For k = 1 To _sheets.Count - 1
                Dim i = (_active + k) Mod _sheets.Count
                If _sheets(i).Visible Then ActiveSheetIndex = i : Return
            Next
        End Sub
        Friend Sub SheetsChanged()
            If _active >= _sheets.Count Then _active = Math.Max(0, _sheets.Count - 1)
            barsDirty = True
            Invalidate()
        End Sub
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            barsDirty = True
            Invalidate()
        End Sub

#Region "Layout"
        Private ReadOnly Property HeaderHeight As Integer
            Get
                Dim sv = ActiveSheet
                If sv Is Nothing OrElse Not sv.ColumnHeader.Visible Then Return 0
                Dim h As Single = 0
                For Each r In sv.ColumnHeader.HRows
                    If r.Visible Then h += r.Height
                Next
                Return CInt(h)
            End Get
        End Property
        Private ReadOnly Property RowHeaderWidth As Integer
            Get
                Dim sv = ActiveSheet
                If sv Is Nothing OrElse Not sv.RowHeader.Visible Then Return 0
                Dim w As Single = 0
                For Each c In sv.RowHeader.HCols
                    If c.Visible Then w += c.Width
                Next
                Return CInt(w)
            End Get
        End Property
        Private ReadOnly Property TabsShown As Boolean
            Get
                Return TabStripPolicy = TabStripPolicy.Always OrElse (TabStripPolicy = TabStripPolicy.AsNeeded AndAlso _sheets.Where(Function(s) s.Visible).Count() > 1)
            End Get
        End Property
        Private Const TabH As Integer = 20
        Private ReadOnly Property DataRect As Rectangle
            Get
                Dim x = RowHeaderWidth, y = HeaderHeight
                Dim w = ClientSize.Width - x - If(vbar.Visible, vbar.Width, 0)
                Dim h = ClientSize.Height - y - If(hbar.Visible, hbar.Height, 0) - If(TabsShown, TabH, 0)
                Return New Rectangle(x, y, Math.Max(0, w), Math.Max(0, h))
            End Get
        End Property
        Private Shared Function RH(sv As SheetView, r As Integer) As Integer
            Dim ro = sv.RowList_(r)
            Return If(ro.Visible, CInt(ro.Height), 0)
        End Function
        Private Shared Function CW(sv As SheetView, c As Integer) As Integer
            Dim co = sv.ColList_(c)
            Return If(co.Visible, CInt(co.Width), 0)
        End Function
        ' Top edge of row r relative to the data area (negative above the first shown row).
        Private Function RowTop(sv As SheetView, r As Integer) As Integer
            Dim y = 0
            If r >= sv.TopRow Then
                For i = sv.TopRow To r - 1 : y += RH(sv, i) : Next
            Else
                For i = r To sv.TopRow - 1 : y -= RH(sv, i) : Next
            End If
            Return y
        End Function
        ' The first FrozenColumnCount columns stay at the left; the viewport's left column scrolls the rest.
        Private Shared Function Frozen(sv As SheetView) As Integer
            Return Math.Max(0, Math.Min(sv.FrozenColumnCount, sv.ColumnCount))
        End Function
        Private Shared Function FrozenWidth(sv As SheetView) As Integer
            Dim w = 0
            For i = 0 To Frozen(sv) - 1 : w += CW(sv, i) : Next
            Return w
        End Function
        Private Shared Function LeftOf(sv As SheetView) As Integer
            Return Math.Max(Frozen(sv), Math.Min(sv.LeftCol, sv.ColumnCount - 1))
        End Function
        Private Function ColLeft(sv As SheetView, c As Integer) As Integer
            Dim x = 0
            If c < Frozen(sv) Then
                For i = 0 To c - 1 : x += CW(sv, i) : Next
                Return x
            End If
            Dim lc = LeftOf(sv)
            x = FrozenWidth(sv)
            If c >= lc Then
                For i = lc To c - 1 : x += CW(sv, i) : Next
            Else
                For i = c To lc - 1 : x -= CW(sv, i) : Next
            End If
            Return x
        End Function

        Private Sub SyncBars()
            Dim sv = ActiveSheet
            If sv Is Nothing Then vbar.Visible = False : hbar.Visible = False : Return
            syncing = True
            Try
                sv.TopRow = Math.Max(0, Math.Min(sv.TopRow, sv.RowCount - 1))
                Dim totalH = 0, totalW = 0
                For r = 0 To sv.RowCount - 1 : totalH += RH(sv, r) : Next
                For c = 0 To sv.ColumnCount - 1 : totalW += CW(sv, c) : Next
                Dim availH = ClientSize.Height - HeaderHeight - If(TabsShown, TabH, 0)
                Dim availW = ClientSize.Width - RowHeaderWidth
                Dim needV = totalH > availH - SystemInformation.HorizontalScrollBarHeight
                Dim needH = totalW > availW - SystemInformation.VerticalScrollBarWidth
                vbar.Visible = VerticalScrollBarPolicy = ScrollBarPolicy.Always OrElse (VerticalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso needV)
                hbar.Visible = HorizontalScrollBarPolicy = ScrollBarPolicy.Always OrElse (HorizontalScrollBarPolicy = ScrollBarPolicy.AsNeeded AndAlso needH)
                Dim bottom = ClientSize.Height - If(TabsShown, TabH, 0)
                vbar.SetBounds(ClientSize.Width - vbar.Width, 0, vbar.Width, bottom - If(hbar.Visible, hbar.Height, 0))
                hbar.SetBounds(0, bottom - hbar.Height, ClientSize.Width - If(vbar.Visible, vbar.Width, 0), hbar.Height)
                vbar.Minimum = 0 : vbar.Maximum = Math.Max(0, sv.RowCount - 1) : vbar.LargeChange = Math.Max(1, VisibleRows(sv)) : vbar.SmallChange = 1
                vbar.Maximum = Math.Max(0, sv.RowCount - 1 + vbar.LargeChange - 1)
                vbar.Value = Math.Min(sv.TopRow, vbar.Maximum)
                hbar.Minimum = 0 : hbar.LargeChange = 1 : hbar.Maximum = Math.Max(Frozen(sv), sv.ColumnCount - 1)
                hbar.Minimum = Math.Min(Frozen(sv), hbar.Maximum) : hbar.Value = Math.Max(hbar.Minimum, Math.Min(LeftOf(sv), hbar.Maximum))
            Finally
                syncing = False
            End Try
        End Sub
        Private Function VisibleRows(sv As SheetView) As Integer
            Dim h = DataRect.Height, n = 0, y = 0
            For r = sv.TopRow To sv.RowCount - 1
                y += RH(sv, r)
                If y > h Then Exit For
                n += 1
            Next
            Return Math.Max(1, n)
        End Function
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            SyncBars()
        End Sub
        Private Sub SetTop(row As Integer)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            row = Math.Max(0, Math.Min(row, sv.RowCount - 1))
            If row = sv.TopRow Then Return
            Dim old = sv.TopRow
            EndEdit(True)
            sv.TopRow = row
            SyncBars() : Invalidate()
            RaiseEvent TopChange(Me, New TopChangeEventArgs(old, row))
        End Sub
#End Region

#Region "Viewport"
        Public Sub SetViewportTopRow(row As Integer)
            SetTop(row)
        End Sub
        ''' <summary>
        ''' The viewport indexes are ignored here because this stub has a single viewport. Spread
        ''' can split a sheet into several viewports, and this overload scrolls only the one named.
        ''' </summary>
        Public Sub SetViewportTopRow(rowViewportIndex As Integer, row As Integer)
            SetTop(row)
        End Sub
        Public Sub SetViewportTopRow(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer)
            SetTop(row)
        End Sub
        Public Sub SetViewportLeftColumn(columnViewportIndex As Integer, column As Integer)
            SetLeft(ActiveSheet, column)
        End Sub
        Public Sub SetViewportLeftColumn(sheetIndex As Integer, columnViewportIndex As Integer, column As Integer)
            If sheetIndex >= 0 AndAlso sheetIndex < _sheets.Count Then SetLeft(_sheets(sheetIndex), column)
        End Sub
        ' Kept as given (the designers set it before the sheet has its columns); LeftOf clamps it when used.
        Private Sub SetLeft(sv As SheetView, column As Integer)
            If sv Is Nothing Then Return
            sv.LeftCol = Math.Max(0, column)
            If sv Is ActiveSheet Then EndEdit(True) : SyncBars() : Invalidate()
        End Sub
        ''' <summary>
        ''' Both SetActiveViewport overloads do nothing in this stub. In Spread they make the named
        ''' viewport the active one.
        ''' </summary>
        Public Sub SetActiveViewport(rowViewportIndex As Integer, columnViewportIndex As Integer)
        End Sub
        Public Sub SetActiveViewport(sheetIndex As Integer, rowViewportIndex As Integer, columnViewportIndex As Integer)
        End Sub
        Public Function GetViewportTopRow(rowViewportIndex As Integer) As Integer
            Return If(ActiveSheet Is Nothing, 0, ActiveSheet.TopRow)
        End Function
        Public Function GetViewportTopRow(rowViewportIndex As Integer, columnViewportIndex As Integer) As Integer
            Return GetViewportTopRow(rowViewportIndex)
        End Function
        ''' <summary>
        ''' Gives TopRow plus the number of whole rows that fit, capped at RowCount, so it is one
        ''' past the last whole row shown. Example: TopRow 10 with five rows fitting gives 15, and a
        ''' three-row sheet that fits entirely gives 3. In Spread the result is the index of a row
        ''' in the viewport.
        ''' </summary>
        Public Function GetViewportBottomRow(rowViewportIndex As Integer) As Integer
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return 0
            Return Math.Min(sv.RowCount, sv.TopRow + VisibleRows(sv))
        End Function
        Public Function GetViewportBottomRow(rowViewportIndex As Integer, columnViewportIndex As Integer) As Integer
            Return GetViewportBottomRow(rowViewportIndex)
        End Function
        Public Function GetViewportLeftColumn(columnViewportIndex As Integer) As Integer
            Return If(ActiveSheet Is Nothing, 0, LeftOf(ActiveSheet))
        End Function
        ''' <summary>
        ''' vPos and hPos are only partly honoured. A row out of view, or any row with Top, becomes
        ''' the top row. Columns move only for Left and only when the column is off screen. Spread
        ''' also places the cell at the center, bottom, right or nearest edge as the two positions
        ''' ask.
        ''' </summary>
        Public Sub ShowCell(rowViewportIndex As Integer, columnViewportIndex As Integer, row As Integer, column As Integer,
                            vPos As VerticalPosition, hPos As HorizontalPosition)
            Dim sv = ActiveSheet
            If sv Is Nothing OrElse row < 0 Then Return
            If vPos = VerticalPosition.Top OrElse row < sv.TopRow OrElse row >= sv.TopRow + VisibleRows(sv) Then SetTop(row)
            If hPos = HorizontalPosition.Left AndAlso column > 0 Then
                Dim x = ColLeft(sv, column)
                If column >= Frozen(sv) AndAlso (x < FrozenWidth(sv) OrElse x > DataRect.Width) Then SetLeft(sv, column)
            End If
        End Sub

        ' Finds text in a sheet (part of the cell text unless exact); found row/column are -1 when nothing matches.
        Public Function Search(sheetIndex As Integer, searchString As String, matchCase As Boolean, exactMatch As Boolean,
                               useRegex As Boolean, searchByColumn As Boolean, startRow As Integer, startColumn As Integer,
                               endRow As Integer, endColumn As Integer, ByRef foundRow As Integer, ByRef foundColumn As Integer) As Boolean
            foundRow = -1 : foundColumn = -1
            If sheetIndex < 0 OrElse sheetIndex >= _sheets.Count OrElse String.IsNullOrEmpty(searchString) Then Return False
            Dim sv = _sheets(sheetIndex)
            Dim cmp = If(matchCase, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
            ' searchByColumn is ignored, so cells are always scanned row by row, left to right
            ' within each row. Spread goes down each column first when it is True.
            For r = Math.Max(0, startRow) To Math.Min(endRow, sv.RowCount - 1)
                For c = Math.Max(0, startColumn) To Math.Min(endColumn, sv.ColumnCount - 1)
                    Dim t = sv.GetText(r, c)
                    Dim hit As Boolean
                    If useRegex Then
                        hit = System.Text.RegularExpressions.Regex.IsMatch(t, searchString, If(matchCase, System.Text.RegularExpressions.RegexOptions.None, System.Text.RegularExpressions.RegexOptions.IgnoreCase))
                    ElseIf exactMatch Then
                        hit = String.Equals(t, searchString, cmp)
                    Else
                        hit = t.IndexOf(searchString, cmp) >= 0
                    End If
                    If hit Then foundRow = r : foundColumn = c : Return True
                Next
            Next
            Return False
        End Function
#End Region

#Region "Painting"
        Private Function HeaderBack() As Color
            Return If(Skin IsNot Nothing, Skin.HeaderBackColor, SystemColors.Control)
        End Function
        Private Shared Function ColName(c As Integer) As String
            Dim s = ""
            c += 1
            While c > 0
                Dim m = (c - 1) Mod 26
                s = ChrW(65 + m) & s
                c = (c - m) \ 26
            End While
            Return s
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim g = e.Graphics
            g.Clear(BackColor)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            If barsDirty Then barsDirty = False : SyncBars()
            PaintSheet(g, sv, DataRect, RowHeaderWidth, HeaderHeight, True)
            If TabsShown Then PaintTabs(g)
            If BorderStyle <> BorderStyle.None Then g.DrawRectangle(SystemPens.ControlDark, 0, 0, ClientSize.Width - 1, ClientSize.Height - 1)
        End Sub

        ' Draws the visible part of the sheet: data cells in "data", headers to its left and top.
        Friend Sub PaintSheet(g As Graphics, sv As SheetView, data As Rectangle, rhw As Integer, hh As Integer, showActive As Boolean)
            Dim font = If(Me.Font, Control.DefaultFont)
            Dim grid As New Pen(sv.HorizontalGridLine.Color)
            Dim hdrBack = HeaderBack()
            Dim state = g.Save()
            ' data cells: the scrolled columns, then the frozen ones at the left
            Dim fc = Frozen(sv), fw = FrozenWidth(sv)
            For pane = 0 To 1
                Dim c0 = If(pane = 0, LeftOf(sv), 0), c1 = If(pane = 0, sv.ColumnCount - 1, fc - 1)
                If c1 < c0 Then Continue For
                g.SetClip(If(pane = 0, New Rectangle(data.X + fw, data.Y, data.Width - fw, data.Height), New Rectangle(data.X, data.Y, fw, data.Height)))
                Dim y = data.Y
                For r = sv.TopRow To sv.RowCount - 1
                    If y > data.Bottom Then Exit For
                    Dim h = RH(sv, r)
                    If h = 0 Then Continue For
                    Dim x = data.X + ColLeft(sv, c0)
                    For c = c0 To c1
                        If x > data.Right Then Exit For
                        Dim w = CW(sv, c)
                        If w = 0 Then Continue For
                        Dim rect As New Rectangle(x, y, w, h)
                        Dim ar = r, ac = c
                        Dim sp = sv.GetSpanCell(r, c)
                        Dim draw = True
                        If sp IsNot Nothing Then
                            draw = (r = Math.Max(sp.Row, sv.TopRow) AndAlso c = Math.Max(sp.Column, c0))
                            ar = sp.Row : ac = sp.Column
                            rect = SpanRect(sv, data, sp)
                        ElseIf sv.ColList_(c).MergePolicy <> MergePolicy.None Then
                            Dim t = sv.GetText(r, c)
                            If t <> "" Then
                                Dim s0 = r, s1 = r
                                While s0 > 0 AndAlso sv.GetText(s0 - 1, c) = t : s0 -= 1 : End While
                                While s1 < sv.RowCount - 1 AndAlso sv.GetText(s1 + 1, c) = t : s1 += 1 : End While
                                If s1 > s0 Then
                                    draw = (r = Math.Max(s0, sv.TopRow))
                                    ar = s0
                                    rect = SpanRect(sv, data, New CellRange(s0, c, s1 - s0 + 1, 1))
                                End If
                            End If
                        End If
                        If draw Then PaintCell(g, sv, sv, ar, ac, rect, font, Color.White, grid)
                        x += w
                    Next
                    y += h
                Next
            Next
            g.SetClip(data)
            ' selection and active cell
            For Each s In sv.SelectionList
                Dim r0 = If(s.Row < 0, 0, s.Row), c0 = If(s.Column < 0, 0, s.Column)
                Dim rc = If(s.RowCount < 0, sv.RowCount, s.RowCount), cc = If(s.ColumnCount < 0, sv.ColumnCount, s.ColumnCount)
                Dim rect = ShownRect(sv, data, New CellRange(r0, c0, rc, cc))
                Using b As New SolidBrush(Color.FromArgb(60, 51, 153, 255))
                    g.FillRectangle(b, rect)
                End Using
            Next
            If showActive AndAlso sv.RowCount > 0 AndAlso sv.ColumnCount > 0 AndAlso editor Is Nothing Then
                Dim ar = sv.ActiveRowIndex, ac = sv.ActiveColumnIndex
                If ar < sv.RowCount AndAlso ac < sv.ColumnCount Then
                    Dim sp = sv.GetSpanCell(ar, ac)
                    Dim rect = ShownRect(sv, data, If(sp, New CellRange(ar, ac, 1, 1)))
                    Using p As New Pen(Color.FromArgb(33, 115, 70), 2)
                        g.DrawRectangle(p, rect.X + 1, rect.Y + 1, rect.Width - 2, rect.Height - 2)
                    End Using
                End If
            End If
            g.Restore(state)
            ' column header
            If hh > 0 Then
                Dim ch = sv.ColumnHeader
                state = g.Save()
                For pane = 0 To 1
                    Dim pl = If(pane = 0, data.X + fw, data.X)
                    g.SetClip(New Rectangle(pl, data.Y - hh, If(pane = 0, data.Width - fw, fw), hh))
                    Dim hy = data.Y - hh
                    For hr = 0 To ch.RowCount - 1
                        Dim h = If(ch.HRows(hr).Visible, CInt(ch.HRows(hr).Height), 0)
                        If h = 0 Then Continue For
                        For c = If(pane = 0, fc, 0) To If(pane = 0, sv.ColumnCount, fc) - 1
                            Dim w = CW(sv, c)
                            If w = 0 Then Continue For
                            Dim x = data.X + ColLeft(sv, c)
                            If x > data.Right OrElse x + w < pl AndAlso ch.GetSpanCell(hr, c) Is Nothing Then Continue For
                            Dim sp = ch.GetSpanCell(hr, c)
                            Dim rect As New Rectangle(x, hy, w, h)
                            If sp IsNot Nothing Then
                                If sp.Row <> hr OrElse sp.Column <> c Then Continue For
                                Dim ww = 0, hh2 = 0
                                For k = c To Math.Min(c + sp.ColumnCount, sv.ColumnCount) - 1 : ww += CW(sv, k) : Next
                                For k = hr To Math.Min(hr + sp.RowCount, ch.RowCount) - 1 : hh2 += CInt(ch.HRows(k).Height) : Next
                                rect = New Rectangle(x, hy, ww, hh2)
                            End If
                            Dim t = ch.GetText(hr, c)
                            If t = "" AndAlso hr = ch.RowCount - 1 AndAlso ch.AutoText <> HeaderAutoText.Blank AndAlso ch.Store.GetData(hr, c, False)?.Value Is Nothing Then
                                t = If(ch.AutoText = HeaderAutoText.Numbers, CStr(c + 1), ColName(c))
                            End If
                            PaintHeaderCell(g, ch, hr, c, rect, t, font, hdrBack, showActive AndAlso c = sv.ActiveColumnIndex)
                        Next
                        hy += h
                    Next
                Next
                g.Restore(state)
            End If
            ' row header
            If rhw > 0 Then
                Dim rhd = sv.RowHeader
                state = g.Save()
                g.SetClip(New Rectangle(data.X - rhw, data.Y, rhw, data.Height))
                Dim ry = data.Y
                For r = sv.TopRow To sv.RowCount - 1
                    If ry > data.Bottom Then Exit For
                    Dim h = RH(sv, r)
                    If h = 0 Then Continue For
                    Dim rx = data.X - rhw
                    For hc = 0 To rhd.ColumnCount - 1
                        Dim w = If(rhd.HCols(hc).Visible, CInt(rhd.HCols(hc).Width), 0)
                        If w = 0 Then Continue For
                        Dim rect As New Rectangle(rx, ry, w, h)
                        Dim sp = rhd.GetSpanCell(r, hc)
                        Dim skip = False
                        If sp IsNot Nothing Then
                            If r <> Math.Max(sp.Row, sv.TopRow) OrElse hc <> sp.Column Then
                                skip = True
                            Else
                                Dim ww = 0
                                For k = hc To Math.Min(hc + sp.ColumnCount, rhd.ColumnCount) - 1 : ww += CInt(rhd.HCols(k).Width) : Next
                                Dim top = data.Y + RowTop(sv, sp.Row), hh2 = 0
                                For k = sp.Row To Math.Min(sp.Row + sp.RowCount, sv.RowCount) - 1 : hh2 += RH(sv, k) : Next
                                rect = New Rectangle(rx, top, ww, hh2)
                            End If
                        End If
                        If Not skip Then
                            Dim t = rhd.GetText(r, hc)
                            If t = "" AndAlso hc = rhd.ColumnCount - 1 AndAlso rhd.AutoText <> HeaderAutoText.Blank AndAlso rhd.Store.GetData(r, hc, False)?.Value Is Nothing Then
                                t = If(rhd.AutoText = HeaderAutoText.Letters, ColName(r), CStr(r + 1))
                            End If
                            PaintHeaderCell(g, rhd, r, hc, rect, t, font, hdrBack, showActive AndAlso r = sv.ActiveRowIndex)
                        End If
                        rx += w
                    Next
                    ry += h
                Next
                g.Restore(state)
            End If
            If hh > 0 AndAlso rhw > 0 Then
                Dim corner As New Rectangle(data.X - rhw, data.Y - hh, rhw, hh)
                Using b As New SolidBrush(hdrBack)
                    g.FillRectangle(b, corner)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, corner.X, corner.Y, corner.Width - 1, corner.Height - 1)
            End If
            grid.Dispose()
        End Sub

        ' The part of a range on screen: nothing under the frozen columns unless the range starts in them.
        Private Function ShownRect(sv As SheetView, data As Rectangle, sp As CellRange) As Rectangle
            Dim rect = SpanRect(sv, data, sp)
            Dim fx = data.X + FrozenWidth(sv), lastCol = Math.Min(sp.Column + sp.ColumnCount, sv.ColumnCount) - 1
            If sp.Column >= Frozen(sv) AndAlso rect.X < fx Then
                rect = Rectangle.FromLTRB(fx, rect.Y, Math.Max(fx, rect.Right), rect.Bottom)
            ElseIf sp.Column < Frozen(sv) AndAlso lastCol >= Frozen(sv) Then
                rect = Rectangle.FromLTRB(rect.X, rect.Y, Math.Max(fx, data.X + ColLeft(sv, lastCol) + CW(sv, lastCol)), rect.Bottom)
            End If
            Return rect
        End Function
        Private Function SpanRect(sv As SheetView, data As Rectangle, sp As CellRange) As Rectangle
            Dim x = data.X + ColLeft(sv, sp.Column), y = data.Y + RowTop(sv, sp.Row)
            Dim w = 0, h = 0
            For k = sp.Column To Math.Min(sp.Column + sp.ColumnCount, sv.ColumnCount) - 1 : w += CW(sv, k) : Next
            For k = sp.Row To Math.Min(sp.Row + sp.RowCount, sv.RowCount) - 1 : h += RH(sv, k) : Next
            Return New Rectangle(x, y, w, h)
        End Function

        Friend Shared Sub PaintCell(g As Graphics, sv As SheetView, area As GridArea, r As Integer, c As Integer, rect As Rectangle,
                                    font As Font, back As Color, grid As Pen)
            Dim bc = area.EffBackColor(r, c)
            Using b As New SolidBrush(If(bc.IsEmpty, back, bc))
                g.FillRectangle(b, rect)
            End Using
            Dim cd = area.Store.GetData(r, c, False)
            Dim ct = TryCast(area.EffCellType(r, c), BaseCellType)
            Dim f = If(area.EffFont(r, c), font)
            Dim fore = area.EffForeColor(r, c)
            Dim ha = area.EffHAlign(r, c), va = area.EffVAlign(r, c)
            Dim v = cd?.Value
            If ct IsNot Nothing Then
                ct.PaintCell(g, rect, v, f, fore, ha, va, ct.WordWrapping)
            Else
                Dict(g, rect, area.GetText(r, c), f, fore, ha, va, v)
            End If
            g.DrawLine(grid, rect.Right - 1, rect.Y, rect.Right - 1, rect.Bottom - 1)
            g.DrawLine(grid, rect.X, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
            DrawBorder(g, rect, area.EffBorder(r, c))
            If cd IsNot Nothing AndAlso Not String.IsNullOrEmpty(cd.Note) Then
                g.FillPolygon(Brushes.Red, {New Point(rect.Right - 6, rect.Y), New Point(rect.Right - 1, rect.Y), New Point(rect.Right - 1, rect.Y + 5)})
            End If
        End Sub
        Private Shared Sub Dict(g As Graphics, rect As Rectangle, t As String, f As Font, fore As Color, ha As CellHorizontalAlignment, va As CellVerticalAlignment, v As Object)
            BaseCellType.DrawText(g, rect, t, f, fore, ha, va, t.Contains(vbLf), BaseCellType.IsNumber(v))
        End Sub
        Friend Shared Sub DrawBorder(g As Graphics, rect As Rectangle, b As FarPoint.Win.BorderBase)
            If b Is Nothing Then Return
            Side(g, b.Left, rect.X, rect.Y, rect.X, rect.Bottom - 1)
            Side(g, b.Top, rect.X, rect.Y, rect.Right - 1, rect.Y)
            Side(g, b.Right, rect.Right - 1, rect.Y, rect.Right - 1, rect.Bottom - 1)
            Side(g, b.Bottom, rect.X, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1)
        End Sub
        Private Shared Sub Side(g As Graphics, s As FarPoint.Win.ComplexBorderSide, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If s Is Nothing OrElse s.Style = FarPoint.Win.ComplexBorderSideStyle.None Then Return
            Using p As New Pen(s.Color, Math.Max(1, s.Width))
                If s.Style = FarPoint.Win.ComplexBorderSideStyle.Dashed Then p.DashStyle = Drawing2D.DashStyle.Dash
                If s.Style = FarPoint.Win.ComplexBorderSideStyle.Dotted Then p.DashStyle = Drawing2D.DashStyle.Dot
                If s.Style = FarPoint.Win.ComplexBorderSideStyle.MediumLine Then p.Width = 2
                If s.Style = FarPoint.Win.ComplexBorderSideStyle.ThickLine Then p.Width = 3
                g.DrawLine(p, x1, y1, x2, y2)
            End Using
        End Sub
        Private Shared Sub PaintHeaderCell(g As Graphics, area As GridArea, r As Integer, c As Integer, rect As Rectangle, t As String,
                                           font As Font, back As Color, active As Boolean)
            Dim bc = area.EffBackColor(r, c)
            If bc.IsEmpty Then bc = If(area.DefaultStyle.BackColor.IsEmpty, back, area.DefaultStyle.BackColor)
            If active Then bc = ControlPaint.Dark(bc, 0.05F)
            Using b As New SolidBrush(bc)
                g.FillRectangle(b, rect)
            End Using
            Dim ha = area.EffHAlign(r, c)
            If ha = CellHorizontalAlignment.General Then ha = CellHorizontalAlignment.Center
            Dim ct = TryCast(area.EffCellType(r, c), CheckBoxCellType)
            If ct IsNot Nothing Then
                ct.PaintCell(g, rect, area.Store.GetData(r, c, False)?.Value, If(area.EffFont(r, c), font), area.EffForeColor(r, c), ha, area.EffVAlign(r, c), False)
            Else
                BaseCellType.DrawText(g, rect, t, If(area.EffFont(r, c), font), area.EffForeColor(r, c), ha, area.EffVAlign(r, c), True)
            End If
            g.DrawRectangle(SystemPens.ControlDark, rect.X, rect.Y, rect.Width - 1, rect.Height - 1)
        End Sub
        Private Function TabRects() As List(Of Rectangle)
            Dim l As New List(Of Rectangle)
            Dim x = 2, y = ClientSize.Height - TabH
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For Each s In _sheets
                    ' A hidden sheet has no tab.
                    If Not s.Visible Then l.Add(Rectangle.Empty) : Continue For
                    Dim w = CInt(g.MeasureString(If(s.SheetName, ""), Font).Width) + 16
                    l.Add(New Rectangle(x, y, w, TabH - 1))
                    x += w
                Next
            End Using
            Return l
        End Function
        Private Sub PaintTabs(g As Graphics)
            Dim rects = TabRects()
            For i = 0 To rects.Count - 1
                If rects(i).IsEmpty Then Continue For
                g.FillRectangle(If(i = _active, Brushes.White, SystemBrushes.Control), rects(i))
                g.DrawRectangle(SystemPens.ControlDark, rects(i))
                BaseCellType.DrawText(g, rects(i), _sheets(i).SheetName, Font, Color.Black, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False)
            Next
        End Sub
#End Region

#Region "Mouse"
        Private Enum HitArea
            None
            Cells
            ColumnHeader
            RowHeader
            Corner
            Tab
        End Enum
        Private Function HitTest(pt As Point, ByRef row As Integer, ByRef col As Integer) As HitArea
            row = -1 : col = -1
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return HitArea.None
            If TabsShown AndAlso pt.Y >= ClientSize.Height - TabH Then
                Dim rects = TabRects()
                For i = 0 To rects.Count - 1
                    If rects(i).Contains(pt) Then row = i : Return HitArea.Tab
                Next
                Return HitArea.None
            End If
            Dim data = DataRect
            If pt.X > data.Right OrElse pt.Y > data.Bottom Then Return HitArea.None
            Dim inCols = pt.X >= data.X, inRows = pt.Y >= data.Y
            If inCols Then
                Dim fw = FrozenWidth(sv)
                Dim x = If(pt.X < data.X + fw, data.X, data.X + fw)
                For c = If(pt.X < data.X + fw, 0, LeftOf(sv)) To sv.ColumnCount - 1
                    Dim w = CW(sv, c)
                    If pt.X < x + w Then col = c : Exit For
                    x += w
                Next
            Else
                Dim x = data.X - RowHeaderWidth
                For c = 0 To sv.RowHeader.ColumnCount - 1
                    Dim w = CInt(sv.RowHeader.HCols(c).Width)
                    If pt.X < x + w Then col = c : Exit For
                    x += w
                Next
            End If
            If inRows Then
                Dim y = data.Y
                For r = sv.TopRow To sv.RowCount - 1
                    Dim h = RH(sv, r)
                    If pt.Y < y + h Then row = r : Exit For
                    y += h
                Next
            Else
                Dim y = data.Y - HeaderHeight
                For r = 0 To sv.ColumnHeader.RowCount - 1
                    Dim h = CInt(sv.ColumnHeader.HRows(r).Height)
                    If pt.Y < y + h Then row = r : Exit For
                    y += h
                Next
            End If
            If inCols AndAlso inRows Then
                If row < 0 OrElse col < 0 Then Return HitArea.None
                Dim sp = sv.GetSpanCell(row, col)
                If sp IsNot Nothing Then row = sp.Row : col = sp.Column
                Return HitArea.Cells
            End If
            If inCols Then Return If(col >= 0, HitArea.ColumnHeader, HitArea.None)
            If inRows Then Return If(row >= 0, HitArea.RowHeader, HitArea.None)
            Return HitArea.Corner
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If Not Focused Then Focus()
            Dim r, c As Integer
            Dim hit = HitTest(e.Location, r, c)
            Dim sv = ActiveSheet
            Select Case hit
                Case HitArea.Tab
                    ActiveSheetIndex = r
                Case HitArea.Cells
                    ' With Shift and no Ctrl, the selection is left as it was and only the active
                    ' cell moves. Spread extends the selection from the active cell to the clicked
                    ' one.
                    Dim shift = (ModifierKeys And Keys.Shift) <> 0, ctrl = (ModifierKeys And Keys.Control) <> 0
                    If e.Button = MouseButtons.Right Then
                        ' A right click keeps the selection as it is (the forms open their menu on it).
                    ElseIf Not MoveActive(r, c) Then
                        Return
                    ElseIf sv.RowSelect Then
                        If Not ctrl OrElse sv.OperationMode = OperationMode.SingleSelect OrElse sv.OperationMode = OperationMode.RowMode Then sv.SelectionList.Clear()
                        sv.SelectionList.Add(New CellRange(r, -1, 1, -1))
                    ElseIf Not ctrl AndAlso Not shift Then
                        sv.SelectionList.Clear()
                        sv.SelectionList.Add(New CellRange(r, c, 1, 1))
                    End If
                    If e.Button = MouseButtons.Left Then dragAnchor = New Point(c, r)
                    Invalidate()
                    Dim args As New CellClickEventArgs(view, r, c, e.X, e.Y, e.Button, False, False)
                    RaiseEvent CellClick(Me, args)
                    If args.Cancel OrElse e.Button <> MouseButtons.Left Then Return
                    Dim ct = TryCast(sv.EffCellType(r, c), BaseCellType)
                    If ct IsNot Nothing AndAlso Not IsLocked(sv, r, c) AndAlso ct.OnClick(sv.Cells(r, c)) Then
                        RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(view, Me, r, c))
                    ElseIf ct IsNot Nothing AndAlso ct.GetChoices() IsNot Nothing AndAlso Not IsLocked(sv, r, c) Then
                        StartEdit(Nothing)
                    End If
                Case HitArea.ColumnHeader, HitArea.RowHeader, HitArea.Corner
                    EndEdit(True)
                    RaiseEvent CellClick(Me, New CellClickEventArgs(view, r, c, e.X, e.Y, e.Button, hit <> HitArea.RowHeader, hit <> HitArea.ColumnHeader))
            End Select
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim r, c As Integer
            Dim hit = HitTest(e.Location, r, c)
            Dim sv = ActiveSheet
            If e.Button = MouseButtons.Left AndAlso dragAnchor.X >= 0 AndAlso hit = HitArea.Cells AndAlso sv IsNot Nothing AndAlso Not sv.RowSelect Then
                If r <> dragAnchor.Y OrElse c <> dragAnchor.X Then
                    sv.SelectionList.Clear()
                    sv.SelectionList.Add(New CellRange(Math.Min(r, dragAnchor.Y), Math.Min(c, dragAnchor.X), Math.Abs(r - dragAnchor.Y) + 1, Math.Abs(c - dragAnchor.X) + 1))
                    Invalidate()
                End If
            End If
            ' Every TextTipPolicy other than Off behaves alike here: the tip shows beside the
            ' pointer for five seconds. Spread treats its fixed, floating and focus-only tip
            ' policies differently.
            If TextTipPolicy = TextTipPolicy.Off OrElse (hit <> HitArea.Cells AndAlso hit <> HitArea.ColumnHeader AndAlso hit <> HitArea.RowHeader) Then
                If tipCell <> "" Then tip.Hide(Me) : tipCell = ""
                Return
            End If
            Dim key = $"{hit}:{r}:{c}"
            If key = tipCell Then Return
            tipCell = key
            Dim args As New TextTipFetchEventArgs(view, r, c, hit = HitArea.ColumnHeader, hit = HitArea.RowHeader)
            RaiseEvent TextTipFetch(Me, args)
            If args.ShowTip AndAlso Not String.IsNullOrEmpty(args.TipText) Then
                tip.Show(args.TipText, Me, e.X + 12, e.Y + 16, 5000)
            Else
                tip.Hide(Me)
            End If
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            dragAnchor = New Point(-1, -1)
        End Sub
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim r, c As Integer
            Dim hit = HitTest(e.Location, r, c)
            If hit <> HitArea.Cells AndAlso hit <> HitArea.ColumnHeader AndAlso hit <> HitArea.RowHeader Then Return
            Dim args As New CellClickEventArgs(view, r, c, e.X, e.Y, e.Button, hit = HitArea.ColumnHeader, hit = HitArea.RowHeader)
            RaiseEvent CellDoubleClick(Me, args)
            If hit = HitArea.Cells AndAlso Not args.Cancel AndAlso editor Is Nothing Then StartEdit(Nothing)
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            If ActiveSheet IsNot Nothing Then SetTop(ActiveSheet.TopRow - Math.Sign(e.Delta) * 3)
        End Sub
#End Region

#Region "Keyboard and editing"
        Private Shared Function IsLocked(sv As SheetView, r As Integer, c As Integer) As Boolean
            Select Case sv.OperationMode
                Case OperationMode.ReadOnly, OperationMode.SingleSelect, OperationMode.MultiSelect, OperationMode.ExtendedSelect
                    Return True
            End Select
            Return sv.Protect AndAlso sv.EffLocked(r, c)
        End Function

        ' Moves the active cell, raising LeaveCell first; False when a handler cancelled.
        Private Function MoveActive(r As Integer, c As Integer) As Boolean
            Dim sv = ActiveSheet
            If sv Is Nothing OrElse sv.RowCount = 0 OrElse sv.ColumnCount = 0 Then Return False
            r = Math.Max(0, Math.Min(r, sv.RowCount - 1)) : c = Math.Max(0, Math.Min(c, sv.ColumnCount - 1))
            EndEdit(True)
            If r <> sv.ActiveRowIndex OrElse c <> sv.ActiveColumnIndex Then
                Dim args As New LeaveCellEventArgs(view, sv.ActiveRowIndex, sv.ActiveColumnIndex, r, c)
                RaiseEvent LeaveCell(Me, args)
                If args.Cancel Then Return False
                sv.SetActiveCell(r, c, False)
            End If
            If r < sv.TopRow OrElse r >= sv.TopRow + VisibleRows(sv) Then SetTop(If(r < sv.TopRow, r, r - VisibleRows(sv) + 1))
            If c >= Frozen(sv) Then
                If ColLeft(sv, c) < FrozenWidth(sv) Then sv.LeftCol = c
                While LeftOf(sv) < c AndAlso ColLeft(sv, c) + CW(sv, c) > DataRect.Width
                    sv.LeftCol = LeftOf(sv) + 1
                End While
                SyncBars()
            End If
            Invalidate()
            Return True
        End Function

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Left, Keys.Right, Keys.Enter, Keys.Tab, Keys.Escape
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ' A key on the grid itself raises KeyDown (Spread raises DialogKey for the keys its cell editor passes on, see
        ' EditorKeyDown); DialogKey and the default move follow only when the KeyDown handler neither handled the key
        ' nor moved the active cell, so a form handling both events moves once.
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim sv = ActiveSheet
            Dim r0 = sv?.ActiveRowIndex, c0 = sv?.ActiveColumnIndex
            MyBase.OnKeyDown(e)
            If e.Handled OrElse sv IsNot ActiveSheet Then Return
            If sv IsNot Nothing AndAlso (sv.ActiveRowIndex <> r0 OrElse sv.ActiveColumnIndex <> c0) Then e.Handled = True : Invalidate() : Return
            HandleNavKey(e.KeyData, e)
        End Sub

        ' Dialog keys (Enter, Tab, Escape, arrows): DialogKey first, then the default move unless the handler moved or handled it.
        Private Sub HandleNavKey(keyData As Keys, e As KeyEventArgs)
            Dim sv = ActiveSheet
            If sv Is Nothing Then Return
            Dim code = keyData And Keys.KeyCode
            Select Case code
                Case Keys.Enter, Keys.Tab, Keys.Escape, Keys.Up, Keys.Down, Keys.Left, Keys.Right
                Case Keys.F2
                    StartEdit(Nothing) : e.Handled = True : Return
                Case Keys.Delete, Keys.Insert
                    ' DialogKey sees them first; Delete clears the cell unless the handler took it or removed rows.
                    Dim n = sv.RowCount, dk0 As New DialogKeyEventArgs(keyData)
                    RaiseEvent DialogKey(Me, dk0)
                    If code = Keys.Delete AndAlso Not dk0.Handled AndAlso sv.RowCount = n AndAlso Not IsLocked(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex) Then sv.Cells(sv.ActiveRowIndex, sv.ActiveColumnIndex).Value = Nothing
                    Invalidate()
                    Return
                Case Keys.Space
                    Dim ct = TryCast(sv.EffCellType(sv.ActiveRowIndex, sv.ActiveColumnIndex), BaseCellType)
                    If ct IsNot Nothing AndAlso Not IsLocked(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex) AndAlso ct.OnClick(sv.ActiveCell) Then
                        RaiseEvent ButtonClicked(Me, New EditorNotifyEventArgs(view, Me, sv.ActiveRowIndex, sv.ActiveColumnIndex))
                        e.Handled = True
                    End If
                    Return
                Case Else
                    Return
            End Select
            Dim r0 = sv.ActiveRowIndex, c0 = sv.ActiveColumnIndex
            Dim dk As New DialogKeyEventArgs(keyData)
            RaiseEvent DialogKey(Me, dk)
            e.Handled = True
            If dk.Handled OrElse sv IsNot ActiveSheet OrElse sv.ActiveRowIndex <> r0 OrElse sv.ActiveColumnIndex <> c0 Then Return
            Dim shift = (keyData And Keys.Shift) <> 0
            Select Case code
                Case Keys.Up : MoveActive(r0 - 1, c0)
                Case Keys.Down, Keys.Enter : MoveActive(If(shift AndAlso code = Keys.Enter, r0 - 1, r0 + 1), c0)
                Case Keys.Left : MoveActive(r0, c0 - 1)
                Case Keys.Right : MoveActive(r0, c0 + 1)
                Case Keys.Tab : MoveActive(r0, If(shift, c0 - 1, c0 + 1))
            End Select
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = " "c AndAlso IsCheckCell() Then Return
            Dim tb = TryCast(editor, TextBox)
            If tb IsNot Nothing Then
                tb.SelectedText = e.KeyChar.ToString()
            Else
                StartEdit(e.KeyChar.ToString())
            End If
            e.Handled = True
        End Sub
        Private Function IsCheckCell() As Boolean
            Dim sv = ActiveSheet
            Return sv IsNot Nothing AndAlso TypeOf sv.EffCellType(sv.ActiveRowIndex, sv.ActiveColumnIndex) Is CheckBoxCellType
        End Function

        ' Puts an editor box over the active cell; typed is the first key typed (Nothing: edit the current text).
        Public Sub StartEdit(typed As String)
            Dim sv = ActiveSheet
            If sv Is Nothing OrElse editor IsNot Nothing OrElse sv.RowCount = 0 OrElse sv.ColumnCount = 0 Then Return
            Dim r = sv.ActiveRowIndex, c = sv.ActiveColumnIndex
            If IsLocked(sv, r, c) Then Return
            Dim ct = TryCast(sv.EffCellType(r, c), BaseCellType)
            If ct IsNot Nothing AndAlso Not ct.CanEdit Then Return
            Dim sp = sv.GetSpanCell(r, c)
            Dim rect = ShownRect(sv, DataRect, If(sp, New CellRange(r, c, 1, 1)))
            Dim choices = ct?.GetChoices()
            If choices IsNot Nothing Then
                Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                cb.Items.AddRange(choices)
                cb.SelectedIndex = Array.IndexOf(choices, sv.GetText(r, c))
                AddHandler cb.SelectionChangeCommitted, Sub() EndEdit(True)
                editor = cb
            Else
                Dim tb As New TextBox With {.BorderStyle = BorderStyle.None, .Multiline = TypeOf ct Is TextCellType AndAlso DirectCast(ct, TextCellType).Multiline}
                Dim tct = TryCast(ct, TextCellType)
                If tct IsNot Nothing Then tb.CharacterCasing = tct.CharacterCasing : tb.MaxLength = Math.Max(1, tct.MaxLength)
                ' The first key starts the box: the casing applies to it as to the keys that follow.
                If tct IsNot Nothing AndAlso typed IsNot Nothing Then typed = If(tct.CharacterCasing = CharacterCasing.Upper, typed.ToUpper(), If(tct.CharacterCasing = CharacterCasing.Lower, typed.ToLower(), typed))
                tb.Text = If(typed, sv.GetText(r, c))
                If typed Is Nothing AndAlso EditModeReplace Then tb.SelectAll() Else tb.SelectionStart = tb.Text.Length
                AddHandler tb.TextChanged, Sub() RaiseEvent EditChange(Me, New EditorNotifyEventArgs(view, tb, r, c))
                editor = tb
            End If
            editSheet = sv : editRow = r : editCol = c
            editor.Font = If(sv.EffFont(r, c), Font)
            editor.SetBounds(rect.X + 1, rect.Y + 1, Math.Max(20, rect.Width - 2), Math.Max(16, rect.Height - 2))
            AddHandler editor.KeyDown, AddressOf EditorKeyDown
            AddHandler editor.LostFocus, Sub() If editor IsNot Nothing AndAlso Not ContainsFocus Then EndEdit(True)
            Controls.Add(editor)
            editor.BringToFront()
            editor.Focus()
            RaiseEvent EditModeOn(Me, EventArgs.Empty)
            If TypeOf editor Is ComboBox Then DirectCast(editor, ComboBox).DroppedDown = True
        End Sub

        Private Sub EditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Escape
                    EndEdit(False) : e.Handled = True : e.SuppressKeyPress = True
                Case Keys.Enter, Keys.Tab, Keys.Up, Keys.Down
                    If e.KeyCode = Keys.Enter AndAlso TypeOf editor Is TextBox AndAlso DirectCast(editor, TextBox).Multiline AndAlso e.Alt Then Return
                    EndEdit(True)
                    e.Handled = True : e.SuppressKeyPress = True
                    Focus()
                    HandleNavKey(e.KeyData, New KeyEventArgs(e.KeyData))
            End Select
        End Sub

        ' Ends editing; commit writes the editor's text into the cell through its cell type.
        Public Sub EndEdit(commit As Boolean)
            If editor Is Nothing Then Return
            Dim ed = editor
            editor = Nothing
            If commit AndAlso editSheet IsNot Nothing Then
                Dim txt = If(TypeOf ed Is ComboBox, If(DirectCast(ed, ComboBox).SelectedItem, "").ToString(), ed.Text)
                Dim cell = editSheet.Cells(editRow, editCol)
                Dim ct = editSheet.EffCellType(editRow, editCol)
                If ct Is Nothing OrElse TypeOf ct Is TextCellType OrElse TypeOf ct Is GeneralCellType OrElse TypeOf ct Is ComboBoxCellType Then
                    If TypeOf ed Is ComboBox AndAlso DirectCast(ed, ComboBox).SelectedIndex < 0 Then txt = editSheet.GetText(editRow, editCol)
                    cell.Value = txt
                Else
                    cell.Value = ct.Parse(txt)
                End If
            End If
            Controls.Remove(ed)
            ed.Dispose()
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            Invalidate()
        End Sub
#End Region

#Region "Printing and export"
        Public Sub PrintSheet(sheetIndex As Integer)
            If sheetIndex < 0 Then sheetIndex = _active
            If sheetIndex >= _sheets.Count Then Return
            SpreadPrinter.Print(Me, _sheets(sheetIndex))
        End Sub
        Public Sub PrintSheet(sheet As SheetView)
            If sheet IsNot Nothing Then SpreadPrinter.Print(Me, sheet)
        End Sub
        Public Function SaveExcel(fileName As String) As Boolean
            Return ExcelWriter.Save(Me, fileName, FarPoint.Excel.ExcelSaveFlags.NoFlagsSet)
        End Function
        Public Function SaveExcel(fileName As String, flags As FarPoint.Excel.ExcelSaveFlags) As Boolean
            Return ExcelWriter.Save(Me, fileName, flags)
        End Function
#End Region

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class
End Namespace
