' Plain stand-in for DevExpress.XtraBars (not served by any registry): only the members lannoLia uses.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits Component
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    ''' <summary>A pop-up of bar items, shown by ShowPopup (or a DropDownButton's arrow): a spin box for each edit item.</summary>
    Public Class PopupMenu
        Inherits Component
        Private ReadOnly items As New List(Of BarEditItem)
        Private dropDown As ToolStripDropDown

        Public Sub AddItem(item As BarEditItem)
            items.Add(item)
        End Sub

        Public Sub ShowPopup(pt As Point)
            Dim dd As New ToolStripDropDown
            dropDown = dd
            For Each item In items
                Dim it = item
                Dim box As New NumericUpDown With {.Minimum = 1, .Maximum = 9999}
                box.Value = Math.Max(box.Minimum, Math.Min(box.Maximum, CDec(Val(it.EditValue & ""))))
                AddHandler box.ValueChanged, Sub() it.EditValue = CInt(box.Value)
                ' Closing the pop-up (Enter, a click outside) takes a typed number: reading Value parses the typed text.
                AddHandler dd.Closed, Sub() it.EditValue = CInt(box.Value)
                dd.Items.Add(New ToolStripLabel(it.Caption))
                dd.Items.Add(New ToolStripControlHost(box) With {.AutoSize = False, .Size = New Size(60, box.Height)})
            Next
            dd.Show(pt)
        End Sub
    End Class

    ''' <summary>A bar item holding an editor's value; EditValueChanged is raised when it changes.</summary>
    Public Class BarEditItem
        Inherits Component
        Private _value As Object

        Public Event EditValueChanged As EventHandler
        Public Property Caption As String = ""

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(_value, value) Then Return
                _value = value
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class
End Namespace
