' Plain stand-in for DevComponents DotNetBar (not served by any registry): the SuperGrid members lannoLia uses, shown through a DataGridView.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevComponents.DotNetBar.SuperGrid.Style

Namespace DevComponents.DotNetBar.SuperGrid.Style
    Public Enum Alignment
        NotSet
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Class Background
        Public Sub New()
        End Sub
        Public Sub New(color1 As Color)
            Me.Color1 = color1
        End Sub
        Public Property Color1 As Color
    End Class

    Public Class CellVisualStyle
        Friend Changed As Action
        Private _alignment As Alignment
        Private _background As Background
        Public Property Alignment As Alignment
            Get
                Return _alignment
            End Get
            Set(value As Alignment)
                _alignment = value : Changed?.Invoke()
            End Set
        End Property
        Public Property Background As Background
            Get
                Return _background
            End Get
            Set(value As Background)
                _background = value : Changed?.Invoke()
            End Set
        End Property
        ''' <summary>
        ''' Font and TextColor are only stored in this stub, and no column or cell passes them to
        ''' the view, whereas DotNetBar's grid draws cell text with them.
        ''' </summary>
        Public Property Font As Font
        Public Property TextColor As Color
    End Class

    Public Class CellVisualStyles
        Public Sub New(Optional changed As Action = Nothing)
            [Default] = New CellVisualStyle With {.Changed = changed}
        End Sub
        Public ReadOnly Property [Default] As CellVisualStyle
    End Class
End Namespace

Namespace DevComponents.DotNetBar.SuperGrid

    Public Enum SelectionGranularity
        Cell
        Row
        RowWithCellHighlight
    End Enum

    Public Enum MouseEditMode
        None
        SingleClick
        DoubleClick
    End Enum

    Public Enum RelativeSelection
        None
        PrimaryCell
        PrimaryRow
        FirstCell
        LastCell
    End Enum

    Public Enum ColumnHeaderClickBehavior
        None
        [Select]
        SortAndReorder
    End Enum

    Public Enum ColumnAutoSizeMode
        NotSet
        None
        Fill
        AllCells
    End Enum

    Public Class FilterColorTable
        Public Property SysFunction As Color
    End Class

    Public Class GridElement
        Public Property GridPanel As GridPanel
        Friend Sub Changed()
            GridPanel?.Notify(False)
        End Sub
    End Class

    Public Class GridCheckBoxXEditControl
    End Class

    Public Class GridColumn
        Private _name As String = ""
        Private _width As Integer = 100
        Private _visible As Boolean = True
        Friend Panel As GridPanel
        Private _header As String = ""
        Private _readOnly As Boolean
        Private _autoSize As ColumnAutoSizeMode
        Public Sub New()
            CellStyles = New CellVisualStyles(Sub() Panel?.Notify(True))
        End Sub
        Public Sub New(name As String)
            Me.New()
            _name = name
            _header = name
        End Sub
        Public Property Name As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property HeaderText As String
            Get
                Return _header
            End Get
            Set(value As String)
                _header = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property AutoSizeMode As ColumnAutoSizeMode
            Get
                Return _autoSize
            End Get
            Set(value As ColumnAutoSizeMode)
                _autoSize = value : Panel?.Notify(True)
            End Set
        End Property
        Public Property EditorType As Type
            Get
                Return _editor
            End Get
            Set(value As Type)
                _editor = value : Panel?.Notify(True)
            End Set
        End Property
        Private _editor As Type
        ''' <summary>
        ''' DataPropertyName is only stored here and this stub binds no data source, whereas
        ''' DotNetBar's grid fills the column from that property when a data source is set.
        ''' </summary>
        Public Property DataPropertyName As String = ""
        Public ReadOnly Property CellStyles As CellVisualStyles
        Public ReadOnly Property Index As Integer
            Get
                Return If(Panel Is Nothing, -1, Panel.Columns.IndexOf(Me))
            End Get
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)
        Private ReadOnly _panel As GridPanel
        Friend Sub New(panel As GridPanel)
            _panel = panel
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As GridColumn
            Get
                Return Me.FirstOrDefault(Function(c) c.Name = name)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.Panel = _panel
            MyBase.InsertItem(index, item)
            _panel.Notify(True)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _panel.Notify(True)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _panel.Notify(True)
        End Sub
    End Class

    Public Class GridCell
        Inherits GridElement
        Private _value As Object
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            _value = value
        End Sub
        Friend Row As GridRow
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                _value = v
                Row?.Changed()
            End Set
        End Property
        ''' <summary>
        ''' Per-cell ReadOnly and CellStyles are kept but never read in this stub, so one cell
        ''' cannot be locked or styled on its own as it can in DotNetBar's grid.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
        Public ReadOnly Property CellStyles As New CellVisualStyles
        Public ReadOnly Property GridRow As GridRow
            Get
                Return Row
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return If(Row Is Nothing, -1, Row.Cells.IndexOf(Me))
            End Get
        End Property
        Private Function ViewCell() As DataGridViewCell
            Dim g = Row?.GridPanel?.Control
            Dim r = If(Row Is Nothing, -1, Row.Index), c = ColumnIndex
            If g Is Nothing OrElse r < 0 OrElse r >= g.RowCount OrElse c < 0 OrElse c >= g.ColumnCount Then Return Nothing
            Return g(c, r)
        End Function
        Public Property IsSelected As Boolean
            Get
                Dim v = ViewCell()
                Return v IsNot Nothing AndAlso v.Selected
            End Get
            Set(value As Boolean)
                Dim v = ViewCell()
                If v IsNot Nothing Then v.Selected = value
            End Set
        End Property
        Public Function SetActive(active As Boolean) As Boolean
            Dim v = ViewCell()
            If v Is Nothing OrElse Not active Then Return False
            v.DataGridView.CurrentCell = v
            Return True
        End Function
    End Class

    Public Class GridCellCollection
        Inherits Collection(Of GridCell)
        Private ReadOnly _row As GridRow
        Friend Sub New(row As GridRow)
            _row = row
        End Sub
        ''' <summary>The cell under the column of that name (columns of the row's grid).</summary>
        Default Public Overloads ReadOnly Property Item(name As String) As GridCell
            Get
                Dim p = _row.GridPanel
                Dim i = If(p Is Nothing, -1, p.Columns.IndexOf(p.Columns(name)))
                Return If(i >= 0 AndAlso i < Count, Me(i), Nothing)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As GridCell)
            item.Row = _row
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class GridRow
        Inherits GridElement
        Public Sub New()
            Cells = New GridCellCollection(Me)
        End Sub
        Public Sub New(ParamArray values As Object())
            Me.New()
            For Each v In values
                Cells.Add(New GridCell(v))
            Next
        End Sub
        Public ReadOnly Property Cells As GridCellCollection
        Public Property Tag As Object
        ''' <summary>
        ''' Visible only steers NextVisibleRow here, and Sync still shows every row in Rows, whereas
        ''' DotNetBar's grid hides a row whose Visible is False.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public ReadOnly Property Index As Integer
            Get
                Return If(GridPanel Is Nothing, -1, GridPanel.Rows.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property NextVisibleRow As GridRow
            Get
                If GridPanel Is Nothing Then Return Nothing
                For i = Index + 1 To GridPanel.Rows.Count - 1
                    Dim r = TryCast(GridPanel.Rows(i), GridRow)
                    If r IsNot Nothing AndAlso r.Visible Then Return r
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class GridItemsCollection
        Inherits Collection(Of GridElement)
        Private ReadOnly _panel As GridPanel
        Friend Sub New(panel As GridPanel)
            _panel = panel
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridElement)
            item.GridPanel = _panel
            MyBase.InsertItem(index, item)
            _panel.Notify(False)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _panel.Notify(False)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _panel.Notify(False)
        End Sub
        Friend Sub Reorder(rows As IEnumerable(Of GridElement))
            Dim l = rows.ToList()
            Items.Clear()
            For Each r In l
                Items.Add(r)
            Next
            _panel.Notify(False)
        End Sub
    End Class

    Public Class GridColumnHeader
        Public Property RowHeight As Integer = 20
        ''' <summary>
        ''' Visible is never read in this stub, so the column header row stays shown, unlike
        ''' DotNetBar, where False hides it.
        ''' </summary>
        Public Property Visible As Boolean = True
    End Class

    ''' <summary>The rows and columns of a grid.</summary>
    Public Class GridPanel
        Inherits GridElement
        Friend Control As SuperGridControl
        Public Sub New()
            Columns = New GridColumnCollection(Me)
            Rows = New GridItemsCollection(Me)
        End Sub
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property Rows As GridItemsCollection
        Public ReadOnly Property ColumnHeader As New GridColumnHeader
        Public Property RowHeaderWidth As Integer = 30
        Public Property DefaultRowHeight As Integer = 20
        Public Property ShowRowHeaders As Boolean = True
        Public Property SelectionGranularity As SelectionGranularity
        Public Property MouseEditMode As MouseEditMode
        Public Property InitialSelection As RelativeSelection
        Public Property ColumnHeaderClickBehavior As ColumnHeaderClickBehavior
        ''' <summary>
        ''' Panel-wide ReadOnly is never read here. Only a column's ReadOnly or MouseEditMode.None
        ''' blocks editing, whereas DotNetBar's grid blocks edits across the whole panel when this
        ''' is True.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
        Friend Sub Notify(layout As Boolean)
            Control?.Sync(layout)
        End Sub
    End Class

    Public Class GridEventArgs
        Inherits EventArgs
        Public Sub New(panel As GridPanel)
            GridPanel = panel
        End Sub
        Public ReadOnly Property GridPanel As GridPanel
    End Class

    Public Class GridRowDoubleClickEventArgs
        Inherits GridEventArgs
        Public Sub New(panel As GridPanel, row As GridRow, e As MouseEventArgs)
            MyBase.New(panel)
            GridRow = row
            MouseEventArgs = e
        End Sub
        Public ReadOnly Property GridRow As GridRow
        Public ReadOnly Property MouseEventArgs As MouseEventArgs
    End Class

    ''' <summary>Shows PrimaryGrid in a virtual-mode DataGridView; edits go back into the cells.</summary>
    Public Class SuperGridControl
        Inherits DataGridView

        Public Event RowDoubleClick As EventHandler(Of GridRowDoubleClickEventArgs)
        Public Event RowsSorted As EventHandler(Of GridEventArgs)
        Private _sortCol As Integer = -1
        Private _sortAsc As Boolean

        Public Sub New()
            PrimaryGrid = New GridPanel With {.Control = Me}
            VirtualMode = True
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            BackgroundColor = SystemColors.Window
        End Sub

        Public ReadOnly Property PrimaryGrid As GridPanel
        Public ReadOnly Property FilterExprColors As New FilterColorTable
        ''' <summary>
        ''' The key is only stored in this stub, which checks no license, unlike DotNetBar.
        ''' </summary>
        Public Property LicenseKey As String = ""

        Private Function ColOf(g As GridColumn) As DataGridViewColumn
            Dim c As DataGridViewColumn
            If g.EditorType Is GetType(GridCheckBoxXEditControl) Then c = New DataGridViewCheckBoxColumn() Else c = New DataGridViewTextBoxColumn()
            c.Name = g.Name
            c.HeaderText = g.HeaderText
            c.Width = Math.Max(5, g.Width)
            c.Visible = g.Visible
            c.ReadOnly = g.ReadOnly OrElse PrimaryGrid.MouseEditMode = MouseEditMode.None
            c.SortMode = DataGridViewColumnSortMode.Programmatic
            ' Only Fill carries over, so an AllCells column keeps its set Width in this stub,
            ' whereas DotNetBar's grid sizes such a column to its contents.
            If g.AutoSizeMode = ColumnAutoSizeMode.Fill Then c.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Dim st = g.CellStyles.Default
            If st.Background IsNot Nothing Then c.DefaultCellStyle.BackColor = st.Background.Color1
            ' The vertical part of an alignment is dropped here, so TopRight and BottomRight both
            ' draw as MiddleRight, and left or NotSet alignments keep the view's default.
            ' DotNetBar's grid keeps the vertical placement.
            Select Case st.Alignment
                Case Alignment.MiddleCenter, Alignment.TopCenter, Alignment.BottomCenter : c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                Case Alignment.MiddleRight, Alignment.TopRight, Alignment.BottomRight : c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
            Return c
        End Function

        ''' <summary>Brings the view in line with PrimaryGrid (columns too when layout is True).</summary>
        Friend Sub Sync(layout As Boolean)
            If layout Then
                Columns.Clear()
                For Each g In PrimaryGrid.Columns
                    Columns.Add(ColOf(g))
                Next
                ColumnHeadersHeight = Math.Max(18, PrimaryGrid.ColumnHeader.RowHeight)
                RowHeadersVisible = PrimaryGrid.ShowRowHeaders
                If PrimaryGrid.ShowRowHeaders Then RowHeadersWidth = Math.Max(4, PrimaryGrid.RowHeaderWidth)
                RowTemplate.Height = Math.Max(12, PrimaryGrid.DefaultRowHeight)
                SelectionMode = If(PrimaryGrid.SelectionGranularity = SelectionGranularity.Cell, DataGridViewSelectionMode.CellSelect, DataGridViewSelectionMode.FullRowSelect)
                EditMode = If(PrimaryGrid.MouseEditMode = MouseEditMode.DoubleClick, DataGridViewEditMode.EditProgrammatically, DataGridViewEditMode.EditOnEnter)
            End If
            If Columns.Count = 0 Then
                RowCount = 0
            ElseIf RowCount <> PrimaryGrid.Rows.Count Then
                RowCount = PrimaryGrid.Rows.Count
            End If
            Invalidate()
        End Sub

        Private Function RowAt(i As Integer) As GridRow
            If i < 0 OrElse i >= PrimaryGrid.Rows.Count Then Return Nothing
            Return TryCast(PrimaryGrid.Rows(i), GridRow)
        End Function

        Protected Overrides Sub OnCellValueNeeded(e As DataGridViewCellValueEventArgs)
            Dim r = RowAt(e.RowIndex)
            If r IsNot Nothing AndAlso e.ColumnIndex < r.Cells.Count Then
                Dim v = r.Cells(e.ColumnIndex).Value
                If TypeOf Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                    Dim b As Boolean
                    e.Value = If(TypeOf v Is Boolean, v, Boolean.TryParse(CStr(If(v, "")), b) AndAlso b)
                Else
                    e.Value = v
                End If
            End If
            MyBase.OnCellValueNeeded(e)
        End Sub

        Protected Overrides Sub OnCellValuePushed(e As DataGridViewCellValueEventArgs)
            Dim r = RowAt(e.RowIndex)
            If r IsNot Nothing AndAlso e.ColumnIndex < r.Cells.Count Then r.Cells(e.ColumnIndex).Value = e.Value
            MyBase.OnCellValuePushed(e)
        End Sub

        Protected Overrides Sub OnCellDoubleClick(e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            Dim r = RowAt(e.RowIndex)
            If r Is Nothing Then Return
            If PrimaryGrid.MouseEditMode = MouseEditMode.DoubleClick AndAlso e.ColumnIndex >= 0 AndAlso Not Columns(e.ColumnIndex).ReadOnly Then BeginEdit(True)
            ' The mouse arguments are fixed in this stub (left button, two clicks, position 0,0),
            ' whereas DotNetBar reports the real click position.
            RaiseEvent RowDoubleClick(Me, New GridRowDoubleClickEventArgs(PrimaryGrid, r, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
        End Sub

        Protected Overrides Sub OnColumnHeaderMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnColumnHeaderMouseClick(e)
            If PrimaryGrid.ColumnHeaderClickBehavior <> ColumnHeaderClickBehavior.SortAndReorder OrElse e.ColumnIndex < 0 Then Return
            _sortAsc = Not (_sortCol = e.ColumnIndex AndAlso _sortAsc)
            _sortCol = e.ColumnIndex
            Dim c = e.ColumnIndex
            Dim key = Function(el As GridElement) As IComparable
                          Dim r = TryCast(el, GridRow)
                          If r Is Nothing OrElse c >= r.Cells.Count Then Return ""
                          Dim v = r.Cells(c).Value
                          If v Is Nothing OrElse IsDBNull(v) Then Return ""
                          If IsNumeric(v) Then Return CDbl(v)
                          Return v.ToString()
                      End Function
            Dim cmp = Function(a As GridElement, b As GridElement) As Integer
                          Dim ka = key(a), kb = key(b)
                          If ka.GetType() IsNot kb.GetType() Then Return String.CompareOrdinal(ka.ToString(), kb.ToString())
                          Return ka.CompareTo(kb)
                      End Function
            Dim l = PrimaryGrid.Rows.ToList()
            l.Sort(Function(a, b) If(_sortAsc, cmp(a, b), cmp(b, a)))
            PrimaryGrid.Rows.Reorder(l)
            Columns(c).HeaderCell.SortGlyphDirection = If(_sortAsc, SortOrder.Ascending, SortOrder.Descending)
            RaiseEvent RowsSorted(Me, New GridEventArgs(PrimaryGrid))
        End Sub
    End Class
End Namespace
