' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: site switches and saved user settings.
Imports MySql.Data.MySqlClient

Namespace cspModCommon
    ' The site's switches (BaseListR); the host or the launcher sets them, Load reads the patient-state names.
    Public Class BaseListRecord
        Public Class WardFlags
            Public 지시오더액팅 As Boolean
            Public 바코드외용출력 As Boolean
            Public 투약바코드지참약포함 As Boolean
            Public 주사바코드계산식오더동일출력 As Boolean
            Public WorkList전체검사코드 As Boolean
        End Class
        Public Class CloseFlags
            Public 사용 As Boolean
        End Class
        Public Class DialysisFlags
            Public 투석오더사용여부 As Boolean
        End Class
        Public Class SupportFlags
            Public 검사실_결과치방향표시우측표시 As Boolean
        End Class
        Public 병동 As New WardFlags
        Public 수납마감 As New CloseFlags
        Public 투석실 As New DialysisFlags
        Public 지원실 As New SupportFlags
        ' Patient-state names: 7 entries, index 0 unused, index i = flag i of patientstate.ps_value ("" where unnamed).
        Public PStateArr As New List(Of String)(New String(6) {"", "", "", "", "", "", ""})

        Public Sub Load(con As MySqlConnection)
            Dim dt = My_SELECT(con, "SELECT bd_code, bd_myung FROM basedata WHERE bd_gubun = 'PSTATE' ORDER BY bd_code", WSREC.DBDir)
            PStateArr = New List(Of String)(New String(6) {"", "", "", "", "", "", ""})
            For Each r As DataRow In dt.Rows
                Dim i = CInt(Val(r("bd_code")))
                If i >= 1 AndAlso i <= 6 Then PStateArr(i) = r("bd_myung").ToString()
            Next
        End Sub
    End Class

    Public Class SettingsBool
        ' Apply the calendar date the host passes to a newly opened window.
        Public Shared Property 병동_새창당력일자적용 As Boolean
            Get
                Return SettingsBase(Of Boolean).GetValue("병동_새창당력일자적용", True)
            End Get
            Set(v As Boolean)
                SettingsBase(Of Boolean).SetValue("병동_새창당력일자적용", v)
            End Set
        End Property
    End Class

    Public Class SettingsInt
        Public Shared Property KardexRowHeight As Integer
            Get
                Return SettingsBase(Of Integer).GetValue("KardexRowHeight", 0)
            End Get
            Set(v As Integer)
                SettingsBase(Of Integer).SetValue("KardexRowHeight", v)
            End Set
        End Property
        Public Shared Property KardexFontSize As Integer
            Get
                Return SettingsBase(Of Integer).GetValue("KardexFontSize", 0)
            End Get
            Set(v As Integer)
                SettingsBase(Of Integer).SetValue("KardexFontSize", v)
            End Set
        End Property
    End Class

    ' Per-user key=value settings kept in a file under the user's application data.
    Public Class SettingsBase(Of T)
        Private Shared ReadOnly Property FilePath As String
            Get
                Dim d = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "lannoLia")
                IO.Directory.CreateDirectory(d)
                Return IO.Path.Combine(d, "settings.txt")
            End Get
        End Property
        Private Shared Function ReadAll() As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            If IO.File.Exists(FilePath) Then
                For Each l In IO.File.ReadAllLines(FilePath)
                    Dim i = l.IndexOf("="c)
                    If i > 0 Then d(l.Substring(0, i)) = l.Substring(i + 1)
                Next
            End If
            Return d
        End Function
        Public Shared Function GetValue(key As String, Optional def As T = Nothing) As T
            Dim s As String = Nothing
            If Not ReadAll().TryGetValue(key, s) Then Return def
            Try
                Return CType(Convert.ChangeType(s, GetType(T)), T)
            Catch
                Return def
            End Try
        End Function
        Public Shared Sub SetValue(key As String, value As T)
            Dim d = ReadAll()
            d(key) = Convert.ToString(value)
            IO.File.WriteAllLines(FilePath, d.Select(Function(kv) kv.Key & "=" & kv.Value))
        End Sub
    End Class
End Namespace
