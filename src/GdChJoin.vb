''' <summary>
''' Pairs one Gd record with one Ch record so both travel together as one item.
''' </summary>
Public Class GdChJoin
    Public Property Gd As cspModels.Cs2002.Gd
    Public Property Ch As cspModels.Cs2002.Ch
End Class
