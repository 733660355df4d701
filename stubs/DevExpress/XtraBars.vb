' Plain stand-in for DevExpress.XtraBars (not served by any registry): only the members lannoLia uses.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Class BarManager
        Inherits Component
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    Public Class PopupMenu
        Inherits Component
    End Class

    ''' <summary>A bar item holding an editor's value; EditValueChanged is raised when it changes.</summary>
    Public Class BarEditItem
        Inherits Component
        Private _value As Object

        Public Event EditValueChanged As EventHandler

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
