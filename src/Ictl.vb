''' <summary>
''' Contract for a ctlModel list query and a Boolean check that also hands back TeYmd through ByRef.
''' </summary>
Public Interface Ictl
    Function TongList(Symd As String, Eymd As String) As List(Of ctlModel)
    Function TeBoolChk(Chart As String, ibYmd As String, ByRef TeYmd As String, Optional Ymd As String = "") As Boolean
End Interface
