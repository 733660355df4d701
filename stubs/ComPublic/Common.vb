' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the patient context the hosted screens work on, small SQL helpers and clsRecord.
Imports cspModCommon.modCommon

Namespace ComPublic
    ' The patient and user a hosted screen is working for.
    Public Class PatientCtx
        Public Saup As String = "", Weibgu As String = "1", Chart As String = "", Suname As String = ""
        Public Yuhyung As String = "", Jinchal As String = "", Ymd As String = "", Ibymd As String = ""
        Public Teymd As String = "", bsCode As String = "", Sex As String = "", Nai As String = ""
        Public Jumin As String = "", Shift As String = ""
        Public UserID As String = "", UserName As String = ""

        Public Sub SetUser(usr As cspVarSetup.clsVarSetup.userRecord)
            UserID = usr.ID & ""
            UserName = usr.Name & ""
        End Sub

        ' Reads the host's Gan record and signed-in user (frmEMRWardRecord keeps them Public).
        Public Shared Function FromHost(host As Object) As PatientCtx
            Dim p As New PatientCtx
            If host Is Nothing Then Return p
            Try
                Dim g As Object = host.Gan
                p.Saup = g.Saup & "" : p.Chart = g.Chart & "" : p.Suname = g.Suname & ""
                p.Yuhyung = g.Yuhyung & "" : p.Jinchal = g.Jinchal & "" : p.Ymd = g.Ymd & ""
                p.Ibymd = g.Ibymd & "" : p.Teymd = g.Teymd & "" : p.bsCode = g.bsCode & ""
                p.Sex = g.Sex & "" : p.Nai = g.Nai & "" : p.Jumin = g.Jumin & ""
            Catch ex As MissingMemberException
            End Try
            Try
                p.SetUser(host.mUsrR)
            Catch ex As MissingMemberException
            End Try
            Try
                p.Weibgu = CType(host, IPublicMainBy).Weibgu & ""
            Catch ex As InvalidCastException
            End Try
            Return p
        End Function

        Public ReadOnly Property Title As String
            Get
                If Chart = "" Then Return ""
                Return Chart & "  " & Suname & "  " & Sex & "/" & Nai & "  " & Yuhyung & "  " & Dtxt(Ymd)
            End Get
        End Property
    End Class

    Friend Module ComDb
        ' param: the values of @Name in sql (New With {.chart = …}).
        Friend Function Sel(sql As String, Optional db As String = Nothing, Optional param As Object = Nothing) As DataTable
            Return My_SELECT(myCon, sql, If(db, WSREC.DBDir), param)
        End Function

        Friend Function Exec(sql As String, Optional db As String = Nothing, Optional param As Object = Nothing) As Long
            Dim id As Long = 0
            My_EXECUTE(myCon, sql, If(db, WSREC.DBDir), id, param)
            Return id
        End Function

        Friend Const NowSql As String = "DATE_FORMAT(NOW(),'%Y%m%d%H%i%s')"

        ' "20240105" -> "2024-01-05"
        Friend Function Dtxt(ymd As String) As String
            If Len(ymd) <> 8 Then Return ymd & ""
            Return Left(ymd, 4) & "-" & Mid(ymd, 5, 2) & "-" & Mid(ymd, 7, 2)
        End Function

        Friend Function AddDays(ymd As String, n As Integer) As String
            Dim d As Date
            If Not Date.TryParseExact(ymd, "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, d) Then Return ymd
            Return d.AddDays(n).ToString("yyyyMMdd")
        End Function

        Friend Function NewButton(text As String, parent As Control) As Button
            Dim b As New Button With {.Text = text, .AutoSize = True, .Dock = DockStyle.Right}
            parent.Controls.Add(b)
            Return b
        End Function
    End Module

    Public Class clsRecord
        ' Copies a source row (e.g. a DataRow) into a record.
        Public Delegate Sub RecordAction(Of T, TSource)(ByRef Record As T, Source As TSource)
    End Class
End Namespace
