' Plain stand-in for DevComponents DotNetBar (not served by any registry): the AdvTree members lannoLia uses, on a TreeView.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.AdvTree

    Public Enum eNodeExpandVisibility
        Auto
        Visible
        Hidden
    End Enum

    Public Class Cell
        Friend Owner As Node
        Private _text As String = ""
        Public Sub New()
        End Sub
        Public Sub New(text As String)
            _text = If(text, "")
        End Sub
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Owner?.Refresh()
            End Set
        End Property
        Public Property Tag As Object
    End Class

    Public Class CellCollection
        Inherits Collection(Of Cell)
        Private ReadOnly _owner As Node
        Friend Sub New(owner As Node)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Cell)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.Refresh()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            _owner.Refresh()
        End Sub
    End Class

    ''' <summary>A tree node with cells; the first cell is the node's own Text. The node shows its cells side by side.</summary>
    Public Class Node
        Inherits TreeNode
        Private _expandVisibility As eNodeExpandVisibility
        Friend Shared ReadOnly DummyTag As New Object

        Public Sub New()
            Cells = New CellCollection(Me)
            Cells.Add(New Cell())
        End Sub
        Public Sub New(text As String)
            Me.New()
            Me.Text = text
        End Sub

        Public ReadOnly Property Cells As CellCollection

        Public Shadows Property Text As String
            Get
                Return Cells(0).Text
            End Get
            Set(value As String)
                Cells(0).Text = value
            End Set
        End Property

        Public Property ExpandVisibility As eNodeExpandVisibility
            Get
                Return _expandVisibility
            End Get
            Set(value As eNodeExpandVisibility)
                _expandVisibility = value
                If value = eNodeExpandVisibility.Visible Then
                    ' The expand button comes from a dummy child with empty text, so Nodes.Count
                    ' reads 1 on such a node here, unlike AdvTree, which shows the button with no
                    ' child at all.
                    If Nodes.Count = 0 Then Nodes.Add(New TreeNode("") With {.Tag = DummyTag})
                Else
                    RemoveDummy()
                End If
            End Set
        End Property

        Friend Function RemoveDummy() As Boolean
            For Each n As TreeNode In Nodes
                If n.Tag Is DummyTag Then n.Remove() : Return True
            Next
            Return False
        End Function

        Friend Sub Refresh()
            If Cells Is Nothing Then Return
            Dim parts As New List(Of String)
            For Each c In Cells
                ' Cells are joined into the one TreeNode text, three spaces apart, leaving out
                ' empty cells and a cell equal to the one before: cells "Name", "", "Name", "Size"
                ' show as "Name   Size". AdvTree itself lays each cell out in its own column.
                If c.Text <> "" AndAlso (parts.Count = 0 OrElse parts(parts.Count - 1) <> c.Text) Then parts.Add(c.Text)
            Next
            MyBase.Text = String.Join("   ", parts)
        End Sub
    End Class

    Public Class ColumnWidth
        Public Property Absolute As Integer
        Public Property Relative As Integer
    End Class

    Public Class ColumnHeader
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Width As New ColumnWidth
        Public Property Visible As Boolean = True
    End Class

    Public Class NodeConnector
        Public Property LineColor As Color
        Public Property LineWidth As Integer = 1
    End Class

    Public Class AdvTreeNodeCancelEventArgs
        Inherits CancelEventArgs
        Public Sub New(action As TreeViewAction, node As Node)
            Me.Action = action
            Me.Node = node
        End Sub
        Public ReadOnly Property Action As TreeViewAction
        Public ReadOnly Property Node As Node
    End Class

    Public Class TreeNodeMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(node As Node, button As MouseButtons, clicks As Integer, x As Integer, y As Integer)
            MyBase.New(button, clicks, x, y, 0)
            Me.Node = node
        End Sub
        Public ReadOnly Property Node As Node
    End Class

    ''' <summary>A tree of Node items; BeforeExpand lets nodes load their children on first expand.</summary>
    Public Class AdvTree
        Inherits TreeView
        Implements ISupportInitialize

        Public Shadows Event BeforeExpand As EventHandler(Of AdvTreeNodeCancelEventArgs)
        Public Event NodeDoubleClick As EventHandler(Of TreeNodeMouseEventArgs)
        Public Event NodeClick As EventHandler(Of TreeNodeMouseEventArgs)

        ''' <summary>
        ''' Columns and the style and connector settings below are only stored; this TreeView draws
        ''' no column headers or styles, unlike AdvTree.
        ''' </summary>
        Public ReadOnly Property Columns As New List(Of ColumnHeader)
        Public ReadOnly Property Styles As New List(Of ElementStyle)
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property NodeStyle As ElementStyle
        Public Property NodesConnector As NodeConnector
        Public Property LicenseKey As String = ""

        Protected Overrides Sub OnBeforeExpand(e As TreeViewCancelEventArgs)
            Dim n = TryCast(e.Node, Node)
            If n IsNot Nothing Then
                Dim hadDummy = n.RemoveDummy()
                Dim a As New AdvTreeNodeCancelEventArgs(e.Action, n)
                RaiseEvent BeforeExpand(Me, a)
                If a.Cancel OrElse n.Nodes.Count = 0 Then
                    e.Cancel = True
                    If hadDummy AndAlso n.Nodes.Count = 0 AndAlso n.ExpandVisibility = eNodeExpandVisibility.Visible Then n.ExpandVisibility = eNodeExpandVisibility.Visible
                End If
            End If
            MyBase.OnBeforeExpand(e)
        End Sub

        Protected Overrides Sub OnNodeMouseDoubleClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseDoubleClick(e)
            Dim n = TryCast(e.Node, Node)
            If n IsNot Nothing Then RaiseEvent NodeDoubleClick(Me, New TreeNodeMouseEventArgs(n, e.Button, e.Clicks, e.X, e.Y))
        End Sub

        Protected Overrides Sub OnNodeMouseClick(e As TreeNodeMouseClickEventArgs)
            MyBase.OnNodeMouseClick(e)
            Dim n = TryCast(e.Node, Node)
            If n IsNot Nothing Then RaiseEvent NodeClick(Me, New TreeNodeMouseEventArgs(n, e.Button, e.Clicks, e.X, e.Y))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
