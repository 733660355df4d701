' Plain stand-in for DevComponents DotNetBar (not served by any registry): items, bars and pop-up menus lannoLia uses.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>A list of items that tells its owner when it changes.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Private ReadOnly _changed As Action
        Public Sub New(Optional changed As Action = Nothing)
            _changed = changed
        End Sub
        Public Sub AddRange(items As IEnumerable(Of BaseItem))
            For Each it In items
                Add(it)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As BaseItem
            Get
                Return Me.FirstOrDefault(Function(i) i.Name = name)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            _changed?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _changed?.Invoke()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            _changed?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _changed?.Invoke()
        End Sub
    End Class

    ''' <summary>Base of the toolbar, menu and tab items. Each item keeps the tool-strip items that show it in sync.</summary>
    Public Class BaseItem
        Inherits Component
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend ReadOnly Views As New List(Of ToolStripItem)

        Public Event Click As EventHandler

        Public Sub New()
            SubItems = New SubItemsCollection()
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property GlobalItem As Boolean = True
        ''' <summary>
        ''' Tooltip is stored but Bind never copies it to the views, so no tooltip appears in this
        ''' stub, unlike DotNetBar, which shows an item's tooltip on hover.
        ''' </summary>
        Public Property Tooltip As String = ""
        Public ReadOnly Property SubItems As SubItemsCollection

        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                For Each v In Views
                    v.Text = _text
                Next
            End Set
        End Property

        Public Overridable Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                For Each v In Views
                    v.Visible = value
                Next
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                For Each v In Views
                    v.Enabled = value
                Next
            End Set
        End Property

        Public Sub RaiseClick()
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function

        ''' <summary>Makes the tool-strip item that shows this item (menu entry, toolbar button or drop-down).</summary>
        Friend Overridable Function CreateView(inMenu As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If SubItems.Count > 0 Then
                Dim dd As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(Text), ToolStripDropDownItem), New ToolStripDropDownButton(Text))
                ItemMenus.Fill(dd.DropDownItems, SubItems)
                v = dd
            ElseIf inMenu Then
                v = New ToolStripMenuItem(Text)
            Else
                v = New ToolStripButton(Text)
            End If
            AddHandler v.Click, Sub() If SubItems.Count = 0 Then RaiseClick()
            Bind(v)
            Return v
        End Function

        Friend Sub Bind(v As ToolStripItem)
            v.Name = Name
            v.Visible = _visible
            v.Enabled = _enabled
            v.Tag = Me
            Views.Add(v)
            AddHandler v.Disposed, Sub() Views.Remove(v)
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Sub New()
        End Sub
        Public Sub New(name As String, text As String)
            Me.Name = name
            Me.Text = text
        End Sub
        ''' <summary>
        ''' Of a ButtonItem's own settings only Name and Text reach the tool-strip view that
        ''' CreateView builds. Image, Symbol and Checked are kept but never shown in this stub,
        ''' unlike DotNetBar, which draws a button's image, symbol and checked state.
        ''' </summary>
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ImagePosition As eImagePosition
        Public Property ItemAlignment As eItemAlignment
        Public Property SubItemsExpandWidth As Integer
        Public Property Symbol As String = ""
        Public Property SymbolColor As Color
        Public Property SymbolSize As Single
        Public Property Image As Image
        Public Property Checked As Boolean
    End Class

    ''' <summary>A drop-down list placed in a bar or tab strip.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly _combo As New ToolStripComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            AddHandler _combo.SelectedIndexChanged, Sub(s, e) RaiseEvent SelectedIndexChanged(Me, e)
        End Sub
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return _combo.SelectedIndex
            End Get
            Set(value As Integer)
                If value < _combo.Items.Count Then _combo.SelectedIndex = value
            End Set
        End Property
        Public Property SelectedItem As Object
            Get
                Return _combo.SelectedItem
            End Get
            Set(value As Object)
                _combo.SelectedItem = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = value
            End Set
        End Property
        Public Property ComboWidth As Integer
            Get
                Return _combo.Width
            End Get
            Set(value As Integer)
                _combo.Width = value
            End Set
        End Property
        Public Property DropDownHeight As Integer
            Get
                Return _combo.DropDownHeight
            End Get
            Set(value As Integer)
                _combo.DropDownHeight = value
            End Set
        End Property
        Public Property DropDownWidth As Integer
            Get
                Return _combo.DropDownWidth
            End Get
            Set(value As Integer)
                _combo.DropDownWidth = value
            End Set
        End Property
        Public Property ItemHeight As Integer
        Public ReadOnly Property ComboBoxEx As ComboBox
            Get
                Return _combo.ComboBox
            End Get
        End Property
        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If Not Views.Contains(_combo) Then Bind(_combo)
            Return _combo
        End Function
    End Class

    ''' <summary>An item that shows a control in a bar.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem
        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility
        Public Property Control As Control
        Friend Overrides Function CreateView(inMenu As Boolean) As ToolStripItem
            If Control Is Nothing Then Return New ToolStripLabel("")
            Dim h As New ToolStripControlHost(Control)
            Bind(h)
            Return h
        End Function
    End Class

    Friend Module ItemMenus
        ''' <summary>Fills a tool-strip item list with views of the given items, separators before BeginGroup items.</summary>
        Friend Sub Fill(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), Optional inMenu As Boolean = True)
            For Each it In items
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(it.CreateView(inMenu))
            Next
        End Sub

        ''' <summary>Pop-up menu of an item's sub-items, rebuilt each time it opens.</summary>
        Friend Function PopupOf(item As BaseItem) As ContextMenuStrip
            Dim m As New ContextMenuStrip()
            m.Items.Add(New ToolStripSeparator())
            AddHandler m.Opening, Sub(s, e)
                                      m.Items.Clear()
                                      Fill(m.Items, item.SubItems)
                                      e.Cancel = m.Items.Count = 0
                                  End Sub
            Return m
        End Function
    End Module

    ''' <summary>A toolbar of items.</summary>
    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
            GripStyle = ToolStripGripStyle.Hidden
            Items = New SubItemsCollection(AddressOf Rebuild)
        End Sub
        Public Shadows ReadOnly Property Items As SubItemsCollection
        Public Property Style As eDotNetBarStyle
        Public Property AntiAlias As Boolean
        Public Property IsMaximized As Boolean
        Public Property DockSide As eDockSide
        Public Property CanCustomize As Boolean
        Public Property RoundCorners As Boolean

        Private Sub Rebuild()
            MyBase.Items.Clear()
            ItemMenus.Fill(MyBase.Items, Items, False)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Holds pop-up menus (its top items' sub-items) and attaches them to controls.</summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _menus As New Dictionary(Of Control, BaseItem)

        Public Sub New()
            Items = New SubItemsCollection()
            Visible = False
        End Sub
        Public ReadOnly Property Items As SubItemsCollection
        Public Property Style As eDotNetBarStyle
        Public Property AntiAlias As Boolean
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property DockSide As eDockSide

        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            If control Is Nothing Then Return
            If item Is Nothing Then
                _menus.Remove(control)
                control.ContextMenuStrip = Nothing
            Else
                _menus(control) = item
                control.ContextMenuStrip = ItemMenus.PopupOf(item)
            End If
        End Sub

        Public Function GetContextMenuEx(control As Control) As BaseItem
            Dim it As BaseItem = Nothing
            _menus.TryGetValue(control, it)
            Return it
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
