' Plain stand-in for DevComponents DotNetBar (not served by any registry): tab strips and tab controls lannoLia uses.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    Public Class TabItem
        Inherits BaseItem
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property AttachedControl As Control
    End Class

    Public Class SuperTabItem
        Inherits BaseItem
        Public Property AttachedControl As Control
    End Class

    Public Class TabControlPanel
        Inherits Panel
        Public Property TabItem As TabItem
        Public ReadOnly Property Style As New ElementStyle
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>The close and menu boxes of a tab strip (kept as settings only).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property MenuBox As New ButtonItem
        Public ReadOnly Property CloseBox As New ButtonItem
    End Class

    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldTab As TabItem, newTab As TabItem)
            Me.OldTab = oldTab
            Me.NewTab = newTab
        End Sub
        Public ReadOnly Property OldTab As TabItem
        Public ReadOnly Property NewTab As TabItem
    End Class

    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(oldValue As BaseItem, newValue As BaseItem)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As BaseItem
        Public ReadOnly Property NewValue As BaseItem
    End Class

    ''' <summary>
    ''' Shared body of the tab strips and tab controls: a tool strip across the top shows the tabs (and any other items
    ''' such as combo boxes or buttons); selecting a tab shows its attached panel and raises the change.
    ''' </summary>
    Public MustInherit Class TabHostBase
        Inherits Panel
        Implements ISupportInitialize

        Friend ReadOnly Strip As New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden, .Dock = DockStyle.None, .CanOverflow = True,
            .RenderMode = ToolStripRenderMode.System, .AutoSize = False, .Height = 25}
        Private _selected As BaseItem
        Private _pendingIndex As Integer = -1
        Private _pending As BaseItem
        Private ReadOnly _hostsPanels As Boolean

        Public Event ItemClick As EventHandler

        Protected Sub New(hostsPanels As Boolean)
            _hostsPanels = hostsPanels
            Tabs = New SubItemsCollection(AddressOf Rebuild)
            Strip.Location = Point.Empty
            Strip.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Controls.Add(Strip)
            If hostsPanels Then Padding = New Padding(0, Strip.Height, 0, 0)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property TabFont As Font
        Public Property SelectedTabFont As Font
        ''' <summary>
        ''' ReorderTabsEnabled and CanReorderTabs are never read, so tabs cannot be dragged into a
        ''' new order in this stub as they can in DotNetBar.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property CanReorderTabs As Boolean
        Public Property AutoSelectAttachedControl As Boolean = True
        Public Property AutoHideSystemBox As Boolean
        ''' <summary>
        ''' CloseButtonVisible is only stored, and no close button is drawn on the tabs in this
        ''' stub, unlike DotNetBar.
        ''' </summary>
        Public Property CloseButtonVisible As Boolean
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property TabCloseButtonHot As Image
        Public Property TabHorizontalSpacing As Integer
        Public Property TabVerticalSpacing As Integer
        ''' <summary>
        ''' TabAlignment and TabLayoutType are only stored. This stub always puts the tabs in one
        ''' row across the top, whereas DotNetBar places them on the side that TabAlignment names.
        ''' </summary>
        Public Property TabAlignment As eTabStripAlignment
        Public Property TabLayoutType As eTabLayoutType

        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            Strip.Width = ClientSize.Width
            If Not _hostsPanels Then Strip.Height = Math.Max(20, ClientSize.Height)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowPanels()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot Strip Then ShowPanels()
        End Sub

        Private Function IsTab(it As BaseItem) As Boolean
            Return TypeOf it Is TabItem OrElse TypeOf it Is SuperTabItem
        End Function

        Private Sub Rebuild()
            For Each v In Strip.Items.OfType(Of ToolStripButton)().ToList()
                TryCast(v.Tag, BaseItem)?.Views.Remove(v)
            Next
            Strip.Items.Clear()
            For Each it In Tabs
                Dim v As ToolStripItem
                If IsTab(it) Then
                    Dim tb As New ToolStripButton(it.Text) With {.Margin = New Padding(1, 1, 1, 0)}
                    Dim tabItem = it
                    AddHandler tb.Click, Sub()
                                             SelectedTabInternal = tabItem
                                             RaiseEvent ItemClick(tabItem, EventArgs.Empty)
                                         End Sub
                    it.Bind(tb)
                    v = tb
                Else
                    If it.BeginGroup Then Strip.Items.Add(New ToolStripSeparator())
                    v = it.CreateView(False)
                End If
                Strip.Items.Add(v)
            Next
            If _pending IsNot Nothing AndAlso Tabs.Contains(_pending) Then
                Dim p = _pending : _pending = Nothing : SelectedTabInternal = p
            ElseIf _pendingIndex >= 0 AndAlso _pendingIndex < Tabs.Count Then
                Dim i = _pendingIndex : _pendingIndex = -1 : SelectedTabIndex = i
            ElseIf _selected Is Nothing OrElse Not Tabs.Contains(_selected) Then
                Dim first = Tabs.FirstOrDefault(Function(t) IsTab(t))
                If first IsNot Nothing Then SelectedTabInternal = first
            End If
            ShowMarks()
        End Sub

        Friend Property SelectedTabInternal As BaseItem
            Get
                Return _selected
            End Get
            Set(value As BaseItem)
                If value Is Nothing OrElse value Is _selected Then Return
                If Not Tabs.Contains(value) Then
                    _pending = value
                    Return
                End If
                If Not IsTab(value) Then Return
                Dim old = _selected
                _selected = value
                ShowMarks()
                ShowPanels()
                If old IsNot Nothing Then OnTabChanged(old, value)
            End Set
        End Property

        Public Property SelectedTabIndex As Integer
            Get
                Return If(_selected Is Nothing, -1, Tabs.IndexOf(_selected))
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Tabs.Count Then
                    SelectedTabInternal = Tabs(value)
                Else
                    _pendingIndex = value
                End If
            End Set
        End Property

        Protected MustOverride Sub OnTabChanged(oldTab As BaseItem, newTab As BaseItem)

        Private Sub ShowMarks()
            For Each it In Tabs
                For Each v In it.Views.OfType(Of ToolStripButton)()
                    If v.Owner Is Strip Then
                        v.Checked = it Is _selected
                        Dim f = If(it Is _selected, SelectedTabFont, TabFont)
                        If f IsNot Nothing Then v.Font = f
                    End If
                Next
            Next
        End Sub

        Private Function PanelOf(it As BaseItem) As Control
            If TypeOf it Is SuperTabItem Then
                Dim c = CType(it, SuperTabItem).AttachedControl
                If c Is Nothing Then c = Controls.OfType(Of SuperTabControlPanel)().FirstOrDefault(Function(p) p.TabItem Is it)
                Return c
            ElseIf TypeOf it Is TabItem Then
                Dim c = CType(it, TabItem).AttachedControl
                If c Is Nothing Then c = Controls.OfType(Of TabControlPanel)().FirstOrDefault(Function(p) p.TabItem Is it)
                Return c
            End If
            Return Nothing
        End Function

        Private Sub ShowPanels()
            If Not AutoSelectAttachedControl AndAlso Not _hostsPanels Then Return
            For Each it In Tabs
                Dim c = PanelOf(it)
                If c IsNot Nothing Then c.Visible = it Is _selected
            Next
            Dim sel = If(_selected Is Nothing, Nothing, PanelOf(_selected))
            If sel IsNot Nothing Then sel.BringToFront()
            Strip.BringToFront()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowPanels()
        End Sub
    End Class

    ''' <summary>A tab strip alone (its tabs may still show attached controls).</summary>
    Public Class TabStrip
        Inherits TabHostBase
        Public Event SelectedTabChanged As TabStripTabChangedEventHandler
        Public Sub New()
            MyBase.New(False)
        End Sub
        Public Property Style As eTabStripStyle
        Public Property SelectedTab As TabItem
            Get
                Return TryCast(SelectedTabInternal, TabItem)
            End Get
            Set(value As TabItem)
                SelectedTabInternal = value
            End Set
        End Property
        Protected Overrides Sub OnTabChanged(oldTab As BaseItem, newTab As BaseItem)
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(oldTab, TabItem), TryCast(newTab, TabItem)))
        End Sub
    End Class

    Public Delegate Sub TabStripTabChangedEventHandler(sender As Object, e As TabStripTabChangedEventArgs)

    ''' <summary>Tabs across the top with a TabControlPanel per tab.</summary>
    Public Class TabControl
        Inherits TabHostBase
        Public Event SelectedTabChanged As TabStripTabChangedEventHandler
        Public Sub New()
            MyBase.New(True)
        End Sub
        Public Property Style As eTabStripStyle
        Public Property SelectedTab As TabItem
            Get
                Return TryCast(SelectedTabInternal, TabItem)
            End Get
            Set(value As TabItem)
                SelectedTabInternal = value
            End Set
        End Property
        Protected Overrides Sub OnTabChanged(oldTab As BaseItem, newTab As BaseItem)
            RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(oldTab, TabItem), TryCast(newTab, TabItem)))
        End Sub
    End Class

    ''' <summary>Tabs across the top with a SuperTabControlPanel per tab.</summary>
    Public Class SuperTabControl
        Inherits TabHostBase
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        Public Sub New()
            MyBase.New(True)
        End Sub
        Public Property SelectedTab As SuperTabItem
            Get
                Return TryCast(SelectedTabInternal, SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                SelectedTabInternal = value
            End Set
        End Property
        Protected Overrides Sub OnTabChanged(oldTab As BaseItem, newTab As BaseItem)
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, newTab))
        End Sub
    End Class

    ''' <summary>A super tab strip alone.</summary>
    Public Class SuperTabStrip
        Inherits TabHostBase
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        Public Sub New()
            MyBase.New(False)
        End Sub
        Public Property SelectedTab As SuperTabItem
            Get
                Return TryCast(SelectedTabInternal, SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                SelectedTabInternal = value
            End Set
        End Property
        Protected Overrides Sub OnTabChanged(oldTab As BaseItem, newTab As BaseItem)
            RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(oldTab, newTab))
        End Sub
    End Class
End Namespace
