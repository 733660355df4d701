' Plain stand-in for FarPoint Spread (not served by any registry): only the members lannoLia uses.
' The sheet model: cells, rows, columns, headers, spans and selection, kept in memory.
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread.Model
    ''' <summary>
    ''' Keeps a spreadsheet's cells, rows, columns, headers and spans in memory. Each area stores
    ''' per-cell settings sparsely, as a list of per-row dictionaries keyed by column. Reads never
    ''' allocate; writes through a Cell create entries on demand for every cell of the Cell's
    ''' rectangle. An effective style falls back from the cell to its row, its column and the area
    ''' default, except that a row header skips its row and a column header skips its column. Header
    ''' areas reuse the sheet's column list or row list. Every edit reports to the owning SheetView
    ''' through Changed.
    ''' </summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return (Row < 0 OrElse (r >= Row AndAlso r < Row + RowCount)) AndAlso
                   (Column < 0 OrElse (c >= Column AndAlso c < Column + ColumnCount))
        End Function
        Public Overrides Function ToString() As String
            Return $"R{Row}C{Column} {RowCount}x{ColumnCount}"
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    ' What one cell (or a row/column) sets itself; Nothing/Empty means "inherit".
    Public Class CellData
        Public Value As Object
        Public Tag As Object
        Public Note As String
        Public CellType As ICellType
        Public Locked As Boolean?
        Public BackColor As Color = Color.Empty
        Public ForeColor As Color = Color.Empty
        Public Font As Font
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Border As FarPoint.Win.BorderBase
        Friend Function Clone() As CellData
            Return DirectCast(MemberwiseClone(), CellData)
        End Function
    End Class

    Friend Class CellStore
        Friend ReadOnly Rows As New List(Of Dictionary(Of Integer, CellData))
        Function GetData(r As Integer, c As Integer, create As Boolean) As CellData
            If r < 0 OrElse c < 0 Then Return Nothing
            If r >= Rows.Count Then
                If Not create Then Return Nothing
                While Rows.Count <= r : Rows.Add(Nothing) : End While
            End If
            Dim d = Rows(r)
            If d Is Nothing Then
                If Not create Then Return Nothing
                d = New Dictionary(Of Integer, CellData) : Rows(r) = d
            End If
            Dim cd As CellData = Nothing
            If Not d.TryGetValue(c, cd) AndAlso create Then
                cd = New CellData : d(c) = cd
            End If
            Return cd
        End Function
        Sub InsertRows(at As Integer, n As Integer)
            If at >= Rows.Count Then Return
            For i = 1 To n : Rows.Insert(at, Nothing) : Next
        End Sub
        Sub RemoveRows(at As Integer, n As Integer)
            If at >= Rows.Count Then Return
            Rows.RemoveRange(at, Math.Min(n, Rows.Count - at))
        End Sub
        Sub TrimRows(count As Integer)
            If Rows.Count > count Then Rows.RemoveRange(count, Rows.Count - count)
        End Sub
        Sub InsertCols(at As Integer, n As Integer)
            For Each d In Rows
                If d Is Nothing Then Continue For
                Dim keys = d.Keys.Where(Function(k) k >= at).OrderByDescending(Function(k) k).ToList()
                For Each k In keys : d(k + n) = d(k) : d.Remove(k) : Next
            Next
        End Sub
        Sub RemoveCols(at As Integer, n As Integer)
            For Each d In Rows
                If d Is Nothing Then Continue For
                For k = at To at + n - 1 : d.Remove(k) : Next
                Dim keys = d.Keys.Where(Function(k) k >= at + n).OrderBy(Function(k) k).ToList()
                For Each k In keys : d(k - n) = d(k) : d.Remove(k) : Next
            Next
        End Sub
    End Class

    ' Base of the sheet's areas (data, column header, row header, footer): cells, spans and styles.
    Public MustInherit Class GridArea
        Friend ReadOnly Store As New CellStore
        Friend ReadOnly Spans As New List(Of CellRange)
        Public Property DefaultStyle As New NamedStyle
        Public Overridable Property Visible As Boolean = True
        Public Property AutoText As HeaderAutoText = HeaderAutoText.Letters
        Friend MustOverride ReadOnly Property RowList As List(Of Row)
        Friend MustOverride ReadOnly Property ColList As List(Of Column)
        Friend MustOverride ReadOnly Property Owner As SheetView

        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Me)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Me)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Me)
            End Get
        End Property
        Friend Function RowAt(r As Integer) As Row
            Dim l = RowList
            Return If(r >= 0 AndAlso r < l.Count, l(r), Nothing)
        End Function
        Friend Function ColAt(c As Integer) As Column
            Dim l = ColList
            Return If(c >= 0 AndAlso c < l.Count, l(c), Nothing)
        End Function
        Friend Sub Changed()
            Owner?.Changed()
        End Sub

        ' Effective settings of a cell: its own, else its row's, else its column's, else the area default.
        Friend Function Look(Of T)(r As Integer, c As Integer, pick As Func(Of CellData, T), isSet As Func(Of T, Boolean), dflt As T) As T
            Dim cd = Store.GetData(r, c, False)
            If cd IsNot Nothing AndAlso isSet(pick(cd)) Then Return pick(cd)
            Dim ro = If(TypeOf Me Is RowHeader, Nothing, RowAt(r))
            If ro IsNot Nothing AndAlso isSet(pick(ro.Data)) Then Return pick(ro.Data)
            Dim co = If(TypeOf Me Is ColumnHeader, Nothing, ColAt(c))
            If co IsNot Nothing AndAlso isSet(pick(co.Data)) Then Return pick(co.Data)
            Return dflt
        End Function
        Friend Function EffCellType(r As Integer, c As Integer) As ICellType
            Return Look(r, c, Function(d) d.CellType, Function(v) v IsNot Nothing, DefaultStyle.CellType)
        End Function
        Friend Function EffBackColor(r As Integer, c As Integer) As Color
            Return Look(r, c, Function(d) d.BackColor, Function(v) Not v.IsEmpty, DefaultStyle.BackColor)
        End Function
        Friend Function EffForeColor(r As Integer, c As Integer) As Color
            Return Look(r, c, Function(d) d.ForeColor, Function(v) Not v.IsEmpty, DefaultStyle.ForeColor)
        End Function
        Friend Function EffFont(r As Integer, c As Integer) As Font
            Return Look(r, c, Function(d) d.Font, Function(v) v IsNot Nothing, DefaultStyle.Font)
        End Function
        Friend Function EffHAlign(r As Integer, c As Integer) As CellHorizontalAlignment
            Return Look(r, c, Function(d) d.HAlign, Function(v) v.HasValue, DefaultStyle.HorizontalAlignment).Value
        End Function
        Friend Function EffVAlign(r As Integer, c As Integer) As CellVerticalAlignment
            Return Look(r, c, Function(d) d.VAlign, Function(v) v.HasValue, DefaultStyle.VerticalAlignment).Value
        End Function
        Friend Function EffLocked(r As Integer, c As Integer) As Boolean
            Return Look(r, c, Function(d) d.Locked, Function(v) v.HasValue, DefaultStyle.Locked).Value
        End Function
        Friend Function EffBorder(r As Integer, c As Integer) As FarPoint.Win.BorderBase
            Return Look(r, c, Function(d) d.Border, Function(v) v IsNot Nothing, DefaultStyle.Border)
        End Function
        Public Function GetText(r As Integer, c As Integer) As String
            Dim cd = Store.GetData(r, c, False)
            Dim v = cd?.Value
            Dim ct = EffCellType(r, c)
            If ct IsNot Nothing Then Return ct.Format(v)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return v.ToString()
        End Function

        Public Sub AddSpanCell(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            RemoveSpanCell(row, column)
            If rowCount <= 1 AndAlso columnCount <= 1 Then Return
            Spans.Add(New CellRange(row, column, Math.Max(1, rowCount), Math.Max(1, columnCount)))
            Changed()
        End Sub
        Friend Sub RemoveSpanCell(row As Integer, column As Integer)
            Spans.RemoveAll(Function(s) s.Row = row AndAlso s.Column = column)
        End Sub
        Public Function GetSpanCell(row As Integer, column As Integer) As CellRange
            For Each s In Spans
                If s.Contains(row, column) Then Return s
            Next
            Return Nothing
        End Function
        Friend Sub ShiftSpansRows(at As Integer, n As Integer)
            For i = Spans.Count - 1 To 0 Step -1
                Dim s = Spans(i)
                If n < 0 AndAlso s.Row >= at AndAlso s.Row < at - n Then
                    Spans.RemoveAt(i)
                ElseIf s.Row >= at Then
                    Spans(i) = New CellRange(s.Row + n, s.Column, s.RowCount, s.ColumnCount)
                End If
            Next
        End Sub
        Friend Sub ShiftSpansCols(at As Integer, n As Integer)
            For i = Spans.Count - 1 To 0 Step -1
                Dim s = Spans(i)
                If n < 0 AndAlso s.Column >= at AndAlso s.Column < at - n Then
                    Spans.RemoveAt(i)
                ElseIf s.Column >= at Then
                    Spans(i) = New CellRange(s.Row, s.Column + n, s.RowCount, s.ColumnCount)
                End If
            Next
        End Sub
    End Class

    ' A cell or a block of cells; reading gives the top-left cell, writing sets every cell.
    Public Class Cell
        Friend ReadOnly Area As GridArea
        Friend ReadOnly R1, C1, R2, C2 As Integer
        Friend Sub New(area As GridArea, row As Integer, col As Integer, row2 As Integer, col2 As Integer)
            Me.Area = area : R1 = Math.Min(row, row2) : C1 = Math.Min(col, col2) : R2 = Math.Max(row, row2) : C2 = Math.Max(col, col2)
        End Sub
        Public ReadOnly Property Row As Row
            Get
                Return Area.RowAt(R1)
            End Get
        End Property
        Public ReadOnly Property Column As Column
            Get
                Return Area.ColAt(C1)
            End Get
        End Property
        Private Sub SetAll(act As Action(Of CellData))
            For r = R1 To R2
                For c = C1 To C2
                    Dim d = Area.Store.GetData(r, c, True)
                    If d IsNot Nothing Then act(d)
                Next
            Next
            Area.Changed()
        End Sub
        Private ReadOnly Property Own As CellData
            Get
                Return Area.Store.GetData(R1, C1, False)
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Own?.Value
            End Get
            Set(v As Object)
                SetAll(Sub(d) d.Value = v)
            End Set
        End Property
        Public Property Text As String
            Get
                Return Area.GetText(R1, C1)
            End Get
            Set(v As String)
                Dim ct = Area.EffCellType(R1, C1)
                Dim val As Object = v
                If ct IsNot Nothing AndAlso Not (TypeOf ct Is TextCellType OrElse TypeOf ct Is GeneralCellType) Then val = ct.Parse(v)
                SetAll(Sub(d) d.Value = val)
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return Own?.Tag
            End Get
            Set(v As Object)
                SetAll(Sub(d) d.Tag = v)
            End Set
        End Property
        Public Property Note As String
            Get
                Return If(Own?.Note, "")
            End Get
            Set(v As String)
                SetAll(Sub(d) d.Note = v)
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Return Own?.CellType
            End Get
            Set(v As ICellType)
                SetAll(Sub(d) d.CellType = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return Area.EffLocked(R1, C1)
            End Get
            Set(v As Boolean)
                SetAll(Sub(d) d.Locked = v)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return Area.EffBackColor(R1, C1)
            End Get
            Set(v As Color)
                SetAll(Sub(d) d.BackColor = v)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return Area.EffForeColor(R1, C1)
            End Get
            Set(v As Color)
                SetAll(Sub(d) d.ForeColor = v)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return Area.EffFont(R1, C1)
            End Get
            Set(v As Font)
                SetAll(Sub(d) d.Font = v)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return Area.EffHAlign(R1, C1)
            End Get
            Set(v As CellHorizontalAlignment)
                SetAll(Sub(d) d.HAlign = v)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return Area.EffVAlign(R1, C1)
            End Get
            Set(v As CellVerticalAlignment)
                SetAll(Sub(d) d.VAlign = v)
            End Set
        End Property
        Public Property Border As FarPoint.Win.BorderBase
            Get
                Return Area.EffBorder(R1, C1)
            End Get
            Set(v As FarPoint.Win.BorderBase)
                SetAll(Sub(d) d.Border = v)
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Dim s = Area.Spans.FirstOrDefault(Function(x) x.Row = R1 AndAlso x.Column = C1)
                Return If(s Is Nothing, 1, s.RowCount)
            End Get
            Set(v As Integer)
                Area.AddSpanCell(R1, C1, v, ColumnSpan)
            End Set
        End Property
        Public Property ColumnSpan As Integer
            Get
                Dim s = Area.Spans.FirstOrDefault(Function(x) x.Row = R1 AndAlso x.Column = C1)
                Return If(s Is Nothing, 1, s.ColumnCount)
            End Get
            Set(v As Integer)
                Area.AddSpanCell(R1, C1, RowSpan, v)
            End Set
        End Property
        Public Sub SetActive()
            Area.Owner?.SetActiveCell(R1, C1)
        End Sub
    End Class

    Public Class Cells
        Private ReadOnly area As GridArea
        Friend Sub New(a As GridArea)
            area = a
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(area, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(area, row, column, row2, column2)
            End Get
        End Property
        Public Function [Get](row As Integer, column As Integer) As Cell
            Return Item(row, column)
        End Function
        Public Function [Get](row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Return Item(row, column, row2, column2)
        End Function
    End Class

    ' Shared part of Row and Column: the style settings they give their cells.
    Public MustInherit Class RowColBase
        Friend Data As New CellData
        Friend Area As GridArea
        Public Property Tag As Object
        Private _visible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(v As Boolean)
                _visible = v : Touch()
            End Set
        End Property
        Public Property Resizable As Boolean = True
        Public Property VisualStyles As FarPoint.Win.VisualStyles = FarPoint.Win.VisualStyles.Auto
        Protected Sub Touch()
            Area?.Changed()
        End Sub
        Public Property CellType As ICellType
            Get
                Return Data.CellType
            End Get
            Set(v As ICellType)
                Data.CellType = v : Touch()
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return If(Data.Locked, If(Area IsNot Nothing, Area.DefaultStyle.Locked, False))
            End Get
            Set(v As Boolean)
                Data.Locked = v
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return Data.BackColor
            End Get
            Set(v As Color)
                Data.BackColor = v : Touch()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return Data.ForeColor
            End Get
            Set(v As Color)
                Data.ForeColor = v : Touch()
            End Set
        End Property
        Public Property Font As Font
            Get
                Return Data.Font
            End Get
            Set(v As Font)
                Data.Font = v : Touch()
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(Data.HAlign, CellHorizontalAlignment.General)
            End Get
            Set(v As CellHorizontalAlignment)
                Data.HAlign = v : Touch()
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(Data.VAlign, CellVerticalAlignment.General)
            End Get
            Set(v As CellVerticalAlignment)
                Data.VAlign = v : Touch()
            End Set
        End Property
        Public Property Border As FarPoint.Win.BorderBase
            Get
                Return Data.Border
            End Get
            Set(v As FarPoint.Win.BorderBase)
                Data.Border = v : Touch()
            End Set
        End Property
    End Class

    Public Class Row
        Inherits RowColBase
        Friend DefaultOf As Row
        Private _height As Single = -1
        Public Property Height As Single
            Get
                If _height >= 0 Then Return _height
                If DefaultOf IsNot Nothing Then Return DefaultOf.Height
                Return 20
            End Get
            Set(v As Single)
                _height = v : Touch()
            End Set
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return If(Area Is Nothing, -1, Area.RowList.IndexOf(Me))
            End Get
        End Property
        Public Property Label As String
            Get
                Dim sv = Area?.Owner
                If sv Is Nothing OrElse Index < 0 Then Return ""
                Return sv.RowHeader.GetText(Index, sv.RowHeader.ColumnCount - 1)
            End Get
            Set(v As String)
                Dim sv = Area?.Owner
                If sv Is Nothing OrElse Index < 0 Then Return
                sv.RowHeader.Cells(Index, sv.RowHeader.ColumnCount - 1).Value = v
            End Set
        End Property
        Public Function GetPreferredHeight() As Single
            Dim sv = Area?.Owner
            If sv Is Nothing OrElse Index < 0 Then Return Height
            Return sv.GetPreferredRowHeight(Index)
        End Function
    End Class

    Public Class Column
        Inherits RowColBase
        Friend DefaultOf As Column
        Private _width As Single = -1
        Public Property Width As Single
            Get
                If _width >= 0 Then Return _width
                If DefaultOf IsNot Nothing Then Return DefaultOf.Width
                Return 60
            End Get
            Set(v As Single)
                _width = v : Touch()
            End Set
        End Property
        Public Property SortIndicator As Integer
        Public Property MergePolicy As MergePolicy = MergePolicy.None
        Public ReadOnly Property Index As Integer
            Get
                Return If(Area Is Nothing, -1, Area.ColList.IndexOf(Me))
            End Get
        End Property
        ' The text of the column's bottom column-header cell.
        Public Property Label As String
            Get
                Dim sv = Area?.Owner
                If sv Is Nothing OrElse Index < 0 Then Return ""
                Return sv.ColumnHeader.GetText(sv.ColumnHeader.RowCount - 1, Index)
            End Get
            Set(v As String)
                Dim sv = Area?.Owner
                If sv Is Nothing OrElse Index < 0 Then Return
                sv.ColumnHeader.Cells(sv.ColumnHeader.RowCount - 1, Index).Value = v
            End Set
        End Property
    End Class


    ' Several rows or columns at once ("Rows(a, b)", "Columns(a, b)"): writing sets each, reading gives the first.
    Public Class RowColRange(Of T As RowColBase)
        Friend ReadOnly Items As List(Of T)
        Friend Sub New(items As List(Of T))
            Me.Items = items
        End Sub
        Private Sub Each_(a As Action(Of T))
            For Each i In Items : a(i) : Next
        End Sub
        Public Property Visible As Boolean
            Get
                Return Items.Count > 0 AndAlso Items(0).Visible
            End Get
            Set(v As Boolean)
                Each_(Sub(i) i.Visible = v)
                If Items.Count > 0 Then Items(0).Area?.Changed()
            End Set
        End Property
        Public WriteOnly Property Locked As Boolean
            Set(v As Boolean)
                Each_(Sub(i) i.Locked = v)
            End Set
        End Property
        Public WriteOnly Property CellType As ICellType
            Set(v As ICellType)
                Each_(Sub(i) i.CellType = v)
            End Set
        End Property
        Public WriteOnly Property BackColor As Color
            Set(v As Color)
                Each_(Sub(i) i.BackColor = v)
            End Set
        End Property
        Public WriteOnly Property ForeColor As Color
            Set(v As Color)
                Each_(Sub(i) i.ForeColor = v)
            End Set
        End Property
        Public WriteOnly Property Font As Font
            Set(v As Font)
                Each_(Sub(i) i.Font = v)
            End Set
        End Property
        Public WriteOnly Property HorizontalAlignment As CellHorizontalAlignment
            Set(v As CellHorizontalAlignment)
                Each_(Sub(i) i.HorizontalAlignment = v)
            End Set
        End Property
        Public WriteOnly Property VerticalAlignment As CellVerticalAlignment
            Set(v As CellVerticalAlignment)
                Each_(Sub(i) i.VerticalAlignment = v)
            End Set
        End Property
        Public WriteOnly Property Width As Single
            Set(v As Single)
                Each_(Sub(i) If TypeOf i Is Column Then DirectCast(CObj(i), Column).Width = v)
            End Set
        End Property
        Public WriteOnly Property Height As Single
            Set(v As Single)
                Each_(Sub(i) If TypeOf i Is Row Then DirectCast(CObj(i), Row).Height = v)
            End Set
        End Property
    End Class

    Public Class Rows
        Private ReadOnly area As GridArea
        Friend Sub New(a As GridArea)
            area = a
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return area.RowAt(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As RowColRange(Of Row)
            Get
                Dim l = area.RowList
                Dim a = Math.Max(0, Math.Min(index, index2)), b = Math.Min(l.Count - 1, Math.Max(index, index2))
                Return New RowColRange(Of Row)(If(b >= a, l.GetRange(a, b - a + 1), New List(Of Row)))
            End Get
        End Property
        Public Function [Get](index As Integer) As Row
            Return Item(index)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return area.RowList.Count
            End Get
        End Property
        Public ReadOnly Property [Default] As Row
            Get
                Return area.Owner.DefaultRowFor(area)
            End Get
        End Property
        Public Sub Add(row As Integer, count As Integer)
            area.Owner.AddRows(row, count)
        End Sub
        Public Sub Remove(row As Integer, count As Integer)
            area.Owner.RemoveRows(row, count)
        End Sub
    End Class

    Public Class Columns
        Private ReadOnly area As GridArea
        Friend Sub New(a As GridArea)
            area = a
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return area.ColAt(index)
            End Get
        End Property
        ' A name finds the column whose Tag (else whose label) it is.
        Default Public ReadOnly Property Item(tag As String) As Column
            Get
                For Each c In area.ColList
                    If c.Tag IsNot Nothing AndAlso c.Tag.ToString() = tag Then Return c
                Next
                For Each c In area.ColList
                    If c.Label = tag Then Return c
                Next
                Return Nothing
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As RowColRange(Of Column)
            Get
                Dim l = area.ColList
                Dim a = Math.Max(0, Math.Min(index, index2)), b = Math.Min(l.Count - 1, Math.Max(index, index2))
                Return New RowColRange(Of Column)(If(b >= a, l.GetRange(a, b - a + 1), New List(Of Column)))
            End Get
        End Property
        Public Function [Get](index As Integer) As Column
            Return Item(index)
        End Function
        Public Function [Get](tag As String) As Column
            Return Item(tag)
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return area.ColList.Count
            End Get
        End Property
        Public ReadOnly Property [Default] As Column
            Get
                Return area.Owner.DefaultColumnFor(area)
            End Get
        End Property
        Public Sub Add(column As Integer, count As Integer)
            area.Owner.AddColumns(column, count)
        End Sub
        Public Sub Remove(column As Integer, count As Integer)
            area.Owner.RemoveColumns(column, count)
        End Sub
    End Class

    ' Column header / column footer: own rows, the sheet's columns.
    Public Class ColumnHeader
        Inherits GridArea
        Private ReadOnly sv As SheetView
        Friend ReadOnly HRows As New List(Of Row)
        Friend ReadOnly DefRow As New Row
        Friend ReadOnly DefCol As New Column
        Friend Sub New(owner As SheetView, visible As Boolean)
            sv = owner
            Me.Visible = visible
            DefRow.Area = Me : DefCol.Area = Me
            RowCount = 1
        End Sub
        Friend Overrides ReadOnly Property RowList As List(Of Row)
            Get
                Return HRows
            End Get
        End Property
        Friend Overrides ReadOnly Property ColList As List(Of Column)
            Get
                Return sv.ColList
            End Get
        End Property
        Friend Overrides ReadOnly Property Owner As SheetView
            Get
                Return sv
            End Get
        End Property
        Public Property RowCount As Integer
            Get
                Return HRows.Count
            End Get
            Set(v As Integer)
                While HRows.Count < v : HRows.Add(New Row With {.Area = Me, .DefaultOf = DefRow}) : End While
                While HRows.Count > v : HRows.RemoveAt(HRows.Count - 1) : End While
                Store.TrimRows(v)
                Changed()
            End Set
        End Property
        Public ReadOnly Property ColumnCount As Integer
            Get
                Return sv.ColumnCount
            End Get
        End Property
        Public Property RowHeight As Single
            Get
                Return DefRow.Height
            End Get
            Set(v As Single)
                DefRow.Height = v
            End Set
        End Property
        Public Property HorizontalGridLine As GridLine
        Public Property VerticalGridLine As GridLine
    End Class

    ' Row header: the sheet's rows, own columns.
    Public Class RowHeader
        Inherits GridArea
        Private ReadOnly sv As SheetView
        Friend ReadOnly HCols As New List(Of Column)
        Friend ReadOnly DefRow As New Row
        Friend ReadOnly DefCol As New Column
        Friend Sub New(owner As SheetView)
            sv = owner
            DefRow.Area = Me : DefCol.Area = Me
            DefCol.Width = 34
            AutoText = HeaderAutoText.Numbers
            ColumnCount = 1
        End Sub
        Friend Overrides ReadOnly Property RowList As List(Of Row)
            Get
                Return sv.RowList
            End Get
        End Property
        Friend Overrides ReadOnly Property ColList As List(Of Column)
            Get
                Return HCols
            End Get
        End Property
        Friend Overrides ReadOnly Property Owner As SheetView
            Get
                Return sv
            End Get
        End Property
        Public Property ColumnCount As Integer
            Get
                Return HCols.Count
            End Get
            Set(v As Integer)
                While HCols.Count < v : HCols.Add(New Column With {.Area = Me, .DefaultOf = DefCol}) : End While
                While HCols.Count > v : HCols.RemoveAt(HCols.Count - 1) : End While
                Changed()
            End Set
        End Property
        Public ReadOnly Property RowCount As Integer
            Get
                Return sv.RowCount
            End Get
        End Property
    End Class

    Public Class FilterBar
        Public Property DefaultStyle As New NamedStyle
        Public Property Visible As Boolean
    End Class
End Namespace
