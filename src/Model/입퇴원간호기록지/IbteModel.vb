Imports ComPublic
Imports ComPublic.Com
Imports cspModCommon
Imports cspModCommon.modCommon
Namespace Model.입퇴원간호기록지
''' <summary>
''' This is a value type, so a copy taken from a list must be stored back after changing it, as
''' IbteStorage does.
''' </summary>
Public Structure IbteModel
    Public it As ItModel
    Public ich As IchModel
    Public bsh As BshModel
    Public wj As WjModel
    Public ins As InsModel
    Public drgArr As Object()
    Public age As String

    Public Sub SetWj(wj As WjModel)
        Me.wj = wj
    End Sub

    Public Sub SetIns(ins As InsModel)
        Me.ins = ins
    End Sub

    Public Sub New(dR As DataRow, ymd As String)
        it = New ItModel(dR)
        ich = New IchModel(dR)

        ' Appending an empty string turns a null bshdata into an empty string; the first nine
        ' characters hold the padded code and the next two the jinchal.
        Dim strBshData As String = dR("bshdata") & ""
        bsh.bscode = Left(strBshData, 9)
        bsh.jinchal = Mid(strBshData, 10, 2)

        drgArr = frmJdIb.IchEtc4ToArray(ich.etc4)
        age = Val(Left(AgeCalculate(ymd, it.birthday), 3))
    End Sub
End Structure
End Namespace
