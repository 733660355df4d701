' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' SheetView (the data area of one sheet) and the Sheets collection.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Public Class SheetView
        Inherits GridArea
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Changed()
        End Sub
        Friend ReadOnly RowList_ As New List(Of Row)
        Friend ReadOnly ColList_ As New List(Of Column)
        Private ReadOnly defRow As New Row
        Private ReadOnly defCol As New Column
        Private ReadOnly selections As New List(Of CellRange)
        Private _colHeader As ColumnHeader
        Private _rowHeader As RowHeader
        Private _colFooter As ColumnHeader
        Private _activeRow As Integer
        Private _activeCol As Integer
        Friend Parent As FpSpread

        Public Sub New()
            Me.New("Sheet1")
        End Sub
        Public Sub New(name As String)
            SheetName = name
            defRow.Area = Me : defCol.Area = Me
            _colHeader = New ColumnHeader(Me, True)
            _rowHeader = New RowHeader(Me)
            _colFooter = New ColumnHeader(Me, False)
            RowCount = 3
            ColumnCount = 3
        End Sub

        Friend Overrides ReadOnly Property RowList As List(Of Row)
            Get
                Return RowList_
            End Get
        End Property
        Friend Overrides ReadOnly Property ColList As List(Of Column)
            Get
                Return ColList_
            End Get
        End Property
        Friend Overrides ReadOnly Property Owner As SheetView
            Get
                Return Me
            End Get
        End Property
        Friend TopRow As Integer
        Friend LeftCol As Integer
        Friend Shadows Sub Changed()
            Parent?.SheetChanged(Me)
        End Sub
        Friend Function DefaultRowFor(a As GridArea) As Row
            If TypeOf a Is ColumnHeader Then Return DirectCast(a, ColumnHeader).DefRow
            Return defRow
        End Function
        Friend Function DefaultColumnFor(a As GridArea) As Column
            If TypeOf a Is RowHeader Then Return DirectCast(a, RowHeader).DefCol
            Return defCol
        End Function

        Public Property SheetName As String
        Public Property Tag As Object
        ' Hiding the active sheet makes the next shown sheet the active one.
        Public Overrides Property Visible As Boolean
            Get
                Return MyBase.Visible
            End Get
            Set(v As Boolean)
                MyBase.Visible = v
                If Not v Then Parent?.SheetHidden(Me)
                Parent?.SheetsChanged()
            End Set
        End Property
        Public ReadOnly Property FpSpread As FpSpread
            Get
                Return Parent
            End Get
        End Property
        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return _colHeader
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return _rowHeader
            End Get
        End Property
        Public ReadOnly Property ColumnFooter As ColumnHeader
            Get
                Return _colFooter
            End Get
        End Property
        Public ReadOnly Property FilterBar As New FilterBar
        Public Property SheetCornerStyle As New NamedStyle
        Public Property ColumnFooterSheetCornerStyle As New NamedStyle
        Public Property FilterBarHeaderStyle As New NamedStyle
        Public Property ReferenceStyle As ReferenceStyle
        Public Property ActiveSkin As SheetSkin
        Public Property GrayAreaBackColor As Color = SystemColors.Control
        Public Property Protect As Boolean = True
        Public Property OperationMode As OperationMode = OperationMode.Normal
        Public Property SelectionPolicy As SelectionPolicy = SelectionPolicy.MultiRange
        Public Property SelectionUnit As SelectionUnit = SelectionUnit.Cell
        Public Property FrozenColumnCount As Integer
        Public Property HorizontalGridLine As New GridLine
        Public Property VerticalGridLine As New GridLine
        Public Property DisplayZero As Boolean = True
        Public Property PrintInfo As New PrintInfo

        Public Property RowCount As Integer
            Get
                Return RowList_.Count
            End Get
            Set(v As Integer)
                If v < 0 Then v = 0
                While RowList_.Count < v : RowList_.Add(New Row With {.Area = Me, .DefaultOf = defRow}) : End While
                If RowList_.Count > v Then
                    RowList_.RemoveRange(v, RowList_.Count - v)
                    Store.TrimRows(v) : _rowHeader.Store.TrimRows(v)
                    Spans.RemoveAll(Function(s) s.Row >= v)
                    selections.RemoveAll(Function(s) s.Row >= v)
                End If
                If _activeRow >= v Then _activeRow = Math.Max(0, v - 1)
                Changed()
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return ColList_.Count
            End Get
            Set(v As Integer)
                If v < 0 Then v = 0
                While ColList_.Count < v : ColList_.Add(New Column With {.Area = Me, .DefaultOf = defCol}) : End While
                If ColList_.Count > v Then
                    Dim n = ColList_.Count - v
                    ColList_.RemoveRange(v, n)
                    Store.RemoveCols(v, n) : _colHeader.Store.RemoveCols(v, n) : _colFooter.Store.RemoveCols(v, n)
                    Spans.RemoveAll(Function(s) s.Column >= v)
                End If
                If _activeCol >= v Then _activeCol = Math.Max(0, v - 1)
                Changed()
            End Set
        End Property

        Public Sub AddRows(row As Integer, count As Integer)
            If count <= 0 Then Return
            row = Math.Max(0, Math.Min(row, RowCount))
            For i = 1 To count : RowList_.Insert(row, New Row With {.Area = Me, .DefaultOf = defRow}) : Next
            Store.InsertRows(row, count) : _rowHeader.Store.InsertRows(row, count)
            ShiftSpansRows(row, count) : _rowHeader.ShiftSpansRows(row, count)
            Changed()
        End Sub
        Public Sub RemoveRows(row As Integer, count As Integer)
            If row < 0 OrElse row >= RowCount OrElse count <= 0 Then Return
            count = Math.Min(count, RowCount - row)
            RowList_.RemoveRange(row, count)
            Store.RemoveRows(row, count) : _rowHeader.Store.RemoveRows(row, count)
            ShiftSpansRows(row, -count) : _rowHeader.ShiftSpansRows(row, -count)
            selections.Clear()
            If _activeRow >= RowCount Then _activeRow = Math.Max(0, RowCount - 1)
            Changed()
        End Sub
        Public Sub AddColumns(column As Integer, count As Integer)
            If count <= 0 Then Return
            column = Math.Max(0, Math.Min(column, ColumnCount))
            For i = 1 To count : ColList_.Insert(column, New Column With {.Area = Me, .DefaultOf = defCol}) : Next
            Store.InsertCols(column, count) : _colHeader.Store.InsertCols(column, count) : _colFooter.Store.InsertCols(column, count)
            ShiftSpansCols(column, count) : _colHeader.ShiftSpansCols(column, count)
            Changed()
        End Sub
        Public Sub RemoveColumns(column As Integer, count As Integer)
            If column < 0 OrElse column >= ColumnCount OrElse count <= 0 Then Return
            count = Math.Min(count, ColumnCount - column)
            ColList_.RemoveRange(column, count)
            Store.RemoveCols(column, count) : _colHeader.Store.RemoveCols(column, count) : _colFooter.Store.RemoveCols(column, count)
            ShiftSpansCols(column, -count) : _colHeader.ShiftSpansCols(column, -count)
            Changed()
        End Sub

        ' Back to an empty default sheet (the designers call it before setting everything up).
        Public Sub Reset()
            RowList_.Clear() : ColList_.Clear()
            Store.Rows.Clear() : Spans.Clear() : selections.Clear()
            _colHeader = New ColumnHeader(Me, True)
            _rowHeader = New RowHeader(Me)
            _colFooter = New ColumnHeader(Me, False)
            DefaultStyle = New NamedStyle
            _activeRow = 0 : _activeCol = 0
            RowCount = 3 : ColumnCount = 3
        End Sub

        Public Function GetValue(row As Integer, column As Integer) As Object
            Return Store.GetData(row, column, False)?.Value
        End Function
        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            Cells(row, column).Value = value
        End Sub

        Public Function GetLastNonEmptyRow(flag As NonEmptyItemFlag) As Integer
            For r = Math.Min(Store.Rows.Count, RowCount) - 1 To 0 Step -1
                Dim d = Store.Rows(r)
                If d Is Nothing Then Continue For
                For Each cd In d.Values
                    If (flag And NonEmptyItemFlag.Data) <> 0 AndAlso cd.Value IsNot Nothing AndAlso Not IsDBNull(cd.Value) AndAlso cd.Value.ToString() <> "" Then Return r
                    If (flag And NonEmptyItemFlag.Tag) <> 0 AndAlso cd.Tag IsNot Nothing Then Return r
                    If (flag And NonEmptyItemFlag.Style) <> 0 AndAlso (cd.CellType IsNot Nothing OrElse Not cd.BackColor.IsEmpty) Then Return r
                Next
            Next
            Return -1
        End Function

        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            For r = row To Math.Min(row + rowCount, Store.Rows.Count) - 1
                Dim d = Store.Rows(r)
                If d Is Nothing Then Continue For
                For c = column To column + columnCount - 1
                    If Not d.ContainsKey(c) Then Continue For
                    If dataOnly Then d(c).Value = Nothing Else d.Remove(c)
                Next
            Next
            Changed()
        End Sub

        ' Sorts the rows on one column's values (numbers as numbers); cells, tags and row settings move with their rows.
        Public Function SortRows(column As Integer, ascending As Boolean, showIndicator As Boolean) As Boolean
            Dim n = RowCount
            If n < 2 OrElse column < 0 OrElse column >= ColumnCount Then Return False
            While Store.Rows.Count < n : Store.Rows.Add(Nothing) : End While
            While _rowHeader.Store.Rows.Count < n : _rowHeader.Store.Rows.Add(Nothing) : End While
            Dim key = Function(i As Integer) As Object
                          Dim v = GetValue(i, column)
                          Dim d As Double
                          If v IsNot Nothing AndAlso Not TypeOf v Is Boolean AndAlso Double.TryParse(v.ToString(), d) Then Return d
                          Return If(v Is Nothing, "", v.ToString())
                      End Function
            Dim order = Enumerable.Range(0, n).ToList()
            Dim cmp = Function(a As Integer, b As Integer) As Integer
                          Dim ka = key(a), kb = key(b)
                          Dim r As Integer
                          If TypeOf ka Is Double AndAlso TypeOf kb Is Double Then
                              r = CDbl(ka).CompareTo(CDbl(kb))
                          ElseIf TypeOf ka Is Double Then
                              r = -1
                          ElseIf TypeOf kb Is Double Then
                              r = 1
                          Else
                              r = String.CompareOrdinal(CStr(ka), CStr(kb))
                          End If
                          If Not ascending Then r = -r
                          Return If(r <> 0, r, a.CompareTo(b))
                      End Function
            order.Sort(Function(a, b) cmp(a, b))
            Dim rows = order.Select(Function(i) RowList_(i)).ToList()
            Dim data = order.Select(Function(i) Store.Rows(i)).ToList()
            Dim hdr = order.Select(Function(i) _rowHeader.Store.Rows(i)).ToList()
            For i = 0 To n - 1
                RowList_(i) = rows(i) : Store.Rows(i) = data(i) : _rowHeader.Store.Rows(i) = hdr(i)
            Next
            ColList_(column).SortIndicator = If(showIndicator, If(ascending, 1, 2), 0)
            Changed()
            Return True
        End Function

        ' Moves a column (with its cells and header cells when moveData) to another position.
        Public Sub MoveColumn(fromIndex As Integer, toIndex As Integer, moveData As Boolean)
            If fromIndex = toIndex OrElse fromIndex < 0 OrElse toIndex < 0 OrElse fromIndex >= ColumnCount OrElse toIndex >= ColumnCount Then Return
            Dim col = ColList_(fromIndex)
            ColList_.RemoveAt(fromIndex) : ColList_.Insert(toIndex, col)
            If moveData Then
                For Each st In {Store, _colHeader.Store, _colFooter.Store}
                    For Each d In st.Rows
                        If d Is Nothing Then Continue For
                        Dim vals As New List(Of CellData)
                        For c = 0 To ColumnCount - 1
                            Dim cd As CellData = Nothing
                            d.TryGetValue(c, cd) : vals.Add(cd)
                        Next
                        Dim moved = vals(fromIndex)
                        vals.RemoveAt(fromIndex) : vals.Insert(toIndex, moved)
                        d.Clear()
                        For c = 0 To vals.Count - 1
                            If vals(c) IsNot Nothing Then d(c) = vals(c)
                        Next
                    Next
                Next
            End If
            Changed()
        End Sub

        Public Sub SetColumnMerge(column As Integer, policy As MergePolicy)
            Dim c = ColAt(column)
            If c IsNot Nothing Then c.MergePolicy = policy : Changed()
        End Sub

        ' Height that shows the wrapped text of every cell in the row.
        Public Function GetPreferredRowHeight(row As Integer) As Single
            Dim h As Single = 0
            Using bmp As New Bitmap(1, 1), g = Graphics.FromImage(bmp)
                For c = 0 To ColumnCount - 1
                    If Not ColList_(c).Visible Then Continue For
                    Dim t = GetText(row, c)
                    If t = "" Then Continue For
                    Dim w = ColList_(c).Width
                    Dim sp = GetSpanCell(row, c)
                    If sp IsNot Nothing Then
                        If sp.Row <> row OrElse sp.Column <> c Then Continue For
                        w = 0
                        For k = c To Math.Min(c + sp.ColumnCount, ColumnCount) - 1 : w += ColList_(k).Width : Next
                    End If
                    Dim f = If(EffFont(row, c), Control.DefaultFont)
                    Dim sz = g.MeasureString(t, f, CInt(Math.Max(1, w - 2)))
                    h = Math.Max(h, sz.Height + 4)
                Next
            End Using
            Return If(h <= 0, defRow.Height, h)
        End Function

        Public Property ActiveRowIndex As Integer
            Get
                Return If(RowCount = 0, -1, _activeRow)
            End Get
            Set(v As Integer)
                _activeRow = Math.Max(0, v) : Changed()
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return If(ColumnCount = 0, -1, _activeCol)
            End Get
            Set(v As Integer)
                _activeCol = Math.Max(0, v) : Changed()
            End Set
        End Property
        Public ReadOnly Property ActiveCell As Cell
            Get
                Return Cells(_activeRow, _activeCol)
            End Get
        End Property
        Public ReadOnly Property ActiveRow As Row
            Get
                Return RowAt(_activeRow)
            End Get
        End Property
        Public Sub SetActiveCell(row As Integer, column As Integer)
            SetActiveCell(row, column, True)
        End Sub
        Public Sub SetActiveCell(row As Integer, column As Integer, clearSelection As Boolean)
            _activeRow = Math.Max(0, row) : _activeCol = Math.Max(0, column)
            If clearSelection Then selections.Clear()
            Changed()
        End Sub

        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            If SelectionPolicy = SelectionPolicy.Single OrElse SelectionPolicy = SelectionPolicy.Range Then selections.Clear()
            selections.Add(New CellRange(row, column, rowCount, columnCount))
            Changed()
        End Sub
        Public Sub ClearSelection()
            selections.Clear()
            Changed()
        End Sub
        Public ReadOnly Property SelectionCount As Integer
            Get
                Return selections.Count
            End Get
        End Property
        Public Function GetSelection(index As Integer) As CellRange
            Return If(index >= 0 AndAlso index < selections.Count, selections(index), Nothing)
        End Function
        Public Function GetSelections() As CellRange()
            Return selections.ToArray()
        End Function
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            For Each s In selections
                If s.Contains(row, column) Then Return True
            Next
            Return False
        End Function
        Friend ReadOnly Property SelectionList As List(Of CellRange)
            Get
                Return selections
            End Get
        End Property
        ' True when a click selects whole rows.
        Friend ReadOnly Property RowSelect As Boolean
            Get
                Return OperationMode = OperationMode.RowMode OrElse OperationMode = OperationMode.SingleSelect OrElse
                       OperationMode = OperationMode.ExtendedSelect OrElse OperationMode = OperationMode.MultiSelect OrElse
                       SelectionUnit = SelectionUnit.Row
            End Get
        End Property
    End Class

    Public Class SheetViewCollection
        Implements IEnumerable(Of SheetView)
        Private ReadOnly list As New List(Of SheetView)
        Private ReadOnly owner As FpSpread
        Friend Sub New(o As FpSpread)
            owner = o
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return list(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(name As String) As SheetView
            Get
                Return list.FirstOrDefault(Function(s) s.SheetName = name)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return list.Count
            End Get
        End Property
        Public Function Add(sheet As SheetView) As Integer
            sheet.Parent = owner
            list.Add(sheet)
            owner.SheetsChanged()
            Return list.Count - 1
        End Function
        Public Sub AddRange(sheets As SheetView())
            For Each s In sheets : Add(s) : Next
        End Sub
        Public Sub Insert(index As Integer, sheet As SheetView)
            sheet.Parent = owner
            list.Insert(index, sheet)
            owner.SheetsChanged()
        End Sub
        Public Sub Remove(sheet As SheetView)
            list.Remove(sheet)
            owner.SheetsChanged()
        End Sub
        Public Sub RemoveAt(index As Integer)
            list.RemoveAt(index)
            owner.SheetsChanged()
        End Sub
        Public Sub Clear()
            list.Clear()
            owner.SheetsChanged()
        End Sub
        Public Function IndexOf(sheet As SheetView) As Integer
            Return list.IndexOf(sheet)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of SheetView) Implements IEnumerable(Of SheetView).GetEnumerator
            Return list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return list.GetEnumerator()
        End Function
    End Class
End Namespace
