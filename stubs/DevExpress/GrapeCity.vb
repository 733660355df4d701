' Plain stand-in for GrapeCity InputMan for Spread (not served by any registry): only the members lannoLia uses.
' Its cell types plug into the FarPoint stand-in's cell types.
Namespace GrapeCity.Win.Spread.InputMan.CellType
    Public Class ListColumn
        Public Sub New(header As String)
            Me.Header = header
        End Sub
        Public Property Header As String
        Public Property Width As Integer = 100
    End Class

    Public Class ListColumnCollection
        Inherits List(Of ListColumn)
        Public Overloads Sub Add(header As String)
            MyBase.Add(New ListColumn(header))
        End Sub
    End Class

    Public Class DropDownInfo
        Public Property Width As Integer = -1
    End Class

    ''' <summary>A drop-down list cell: the chosen item's text becomes the cell value.</summary>
    Public Class GcComboBoxCellType
        Inherits FarPoint.Win.Spread.CellType.BaseCellType
        Public ReadOnly Property ListColumns As New ListColumnCollection
        Public ReadOnly Property DropDown As New DropDownInfo
        Public ReadOnly Property Items As New List(Of String)

        Public Overrides Function GetChoices() As String()
            Return Items.ToArray()
        End Function
    End Class
End Namespace
