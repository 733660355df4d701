' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the interfaces a host screen implements so the hosted screens can call back into it.
Namespace ComPublic
    Public Interface IPublicMainBy
        Property Hanbang As Boolean
        Property Weibgu As String
        ' A patient was picked in frmJdIb.
        Sub Read_IB(jdR As JdIbRecord)
        ' A phrase was picked in frmNurseCode.
        Sub Read_Nurse(chk As String, nurseString As String)
        Sub Read_Nurse(chk As String, nurseString1 As String, nurseString2 As String)
        Function Read_HistoryToNurse(ddR As cspCalculateStructure.clsCalculateStructure.ddRecord) As Boolean
    End Interface

    ' The host screen sets itself up again (after the date or the patient changed).
    Public Interface PublicMainScheduleLink
        Sub Environment_Setting()
    End Interface

    Public Interface IPublicMainSchedule
        Inherits PublicMainScheduleLink
        ' The date the host screen works on.
        Property Schedule As Date
    End Interface

    ' The patient a ward list row stands for (handed to IPublicMainBy.Read_IB).
    Public Class JdIbRecord
        Public Saup As String = ""
        Public Chart As String = ""
        Public suName As String = ""
        Public Yuhyung As String = ""
        Public Jinchal As String = ""
        Public Ibymd As String = ""
        Public Teymd As String = ""
        Public bsCode As String = ""
        Public sex As String = ""
        Public nai As String = ""
    End Class
End Namespace
