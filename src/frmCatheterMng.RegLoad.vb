''' <summary>
''' Holds insertion and removal date and time values as strings.
''' </summary>
Public Class CatheterModel
    Public InsertDate As String
    Public iTime As String
    Public RemoveDate As String
    Public rTime As String
End Class
