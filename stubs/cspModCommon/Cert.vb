' Replacement for the maker's library cspModCommon (clsCert, Cert, EMR인증), written from its callers in lannoLia.
' The electronic signature is a sign-in service that is not rebuilt: this stand-in answers for the signed-in user
' and keeps each signature request in the table certlog (best effort).
Imports cspVarSetup.clsVarSetup

Namespace cspModCommon
    Public Enum SaveLogKind
        NONE = 0
        FirstSave = 1
        Update = 2
        DELETE_ONE = 3
        _10_AddByEMR = 10
        _20_UpdateByEMR = 20
        _30_DeleteByEMR = 30
    End Enum

    Public Enum RequestKind
        request = 0
        Acting = 1
        TouyakHuulYnP = 2
        _201_NursingRecord = 201
        request일반전실기록 = 300
    End Enum

    Public Class Cert
        ' What a signature covers: a patient's day (chart, ymd) or one row (auto), with the rows' autos.
        Public Class RequestKey
            Public chart As String = ""
            Public ymd As String = ""
            Public auto As Long
            Public autoList As List(Of String)
            Public suname As String = ""
            Public sex As String = ""
            Public age As String = ""
            Public bsCode As String = ""
            Public Sub New(chart As String, ymd As String)
                Me.chart = chart : Me.ymd = ymd
            End Sub
            Public Sub New(auto As Long)
                Me.auto = auto
            End Sub
        End Class
    End Class

    Public Class clsCert
        ' The user may sign when the user is the one signed in and the certificate login holds.
        Public Shared Function Permission(user As userRecord) As Boolean
            If String.IsNullOrEmpty(user.ID) OrElse user.ID <> SignedUser.ID OrElse Not certR.certYes Then
                Msg("전자서명 인증이 되어있지 않습니다. 다시 로그인하세요.", MessageBoxButtons.OK, MsgIcon.Warning, "")
                Return False
            End If
            Return True
        End Function

        ' Signs the saved rows for the user; True when the signature is recorded.
        Public Shared Function RequestE(user As userRecord, logKind As SaveLogKind, kind As RequestKind, key As Cert.RequestKey, Optional x As Object = Nothing, Optional y As Object = Nothing) As Boolean
            If String.IsNullOrEmpty(user.ID) OrElse user.ID <> SignedUser.ID OrElse Not certR.certYes Then Return False
            Dim autos = If(key.autoList Is Nothing, If(key.auto <> 0, key.auto.ToString(), ""), String.Join(",", key.autoList))
            My_EXECUTE(myCon, "INSERT INTO certlog (cl_user, cl_username, cl_dn, cl_kind, cl_logkind, cl_chart, cl_ymd, cl_autos, cl_indate)
                VALUES (@id, @name, @dn, @kind, @logKind, @chart, @ymd, @autos, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir,
                param:=New With {.id = user.ID & "", .name = user.Name & "", .dn = certR.certDN & "", .kind = CInt(kind), .logKind = CInt(logKind), .chart = key.chart & "", .ymd = key.ymd & "", autos})
            Return True
        End Function
    End Class

    Public Class EMR인증
        ' The kind of an order as shown in the 구분 column: the order's stored kind (jy_etc25), else from its codes.
        Public Class JyGubun
            Public Shared Function GetText(current As String, x As Object, hCode As String, mCode As String, ysCode As String) As String
                If Trim(current) <> "" Then Return Trim(current)
                Select Case Trim(hCode)
                    Case "03" : Return If(Trim(mCode) = "20", "외용", "내복")
                    Case "04" : Return If(Trim(mCode) >= "30" AndAlso Trim(mCode) <= "32", "수액", "주사")
                    Case "05" : Return "방사선"
                    Case "06", "07" : Return "검사"
                    Case "08" : Return "처치"
                    Case "" : Return If(Trim(ysCode) = "", "지시", "")
                    Case Else : Return "기타"
                End Select
            End Function
        End Class
    End Class
End Namespace
