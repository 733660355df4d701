' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: globals and database helpers.
Imports System.Reflection
Imports Dapper
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup

Namespace cspModCommon
    Public Module modCommon
        ' Set by the host (see SignIn for the launcher).
        Public myCon As MySqlConnection
        Public WSREC As SuRec
        Public WKSREC(9) As KwaSuRec
        Public BaseListR As New BaseListRecord
        Public BaseListData As BaseListRecord = BaseListR
        Public certR As New CertRecord
        Public COMNAME As String = Environment.MachineName
        Public USERNAME As String = Environment.UserName
        Public APPPATH As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c)
        Public SignedUser As userRecord

        Private _tx As MySqlTransaction

        ' Opens myCon on the given connection string with the settings the forms expect.
        Public Function Connect(server As String, user As String, password As String, Optional port As Integer = 3306, Optional database As String = "cs2002") As MySqlConnection
            Dim cs As String = $"Server={server};Port={port};Uid={user};Pwd={password};Database={database};SslMode=None;CharSet=utf8mb4;AllowUserVariables=True;Convert Zero Datetime=True"
            myCon = New MySqlConnection(cs)
            myCon.Open()
            Return myCon
        End Function

        Private Function Prepare(con As MySqlConnection, db As String) As MySqlConnection
            If con Is Nothing Then con = myCon
            If con.State <> ConnectionState.Open Then
                If con.State <> ConnectionState.Closed Then con.Close()
                con.Open()
            End If
            If String.IsNullOrEmpty(db) Then db = WSREC.DBDir
            If Not String.IsNullOrEmpty(db) AndAlso Not String.Equals(con.Database, db, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(db)
            Return con
        End Function

        ' param: an object whose properties give the values of @Name in the SQL (New With {.chart = …}); a list value
        ' turns "IN @Name" into "IN (@Name0, @Name1, …)", as Dapper does.
        Private Function Cmd(con As MySqlConnection, sql As String, Optional param As Object = Nothing) As MySqlCommand
            Dim c As New MySqlCommand(sql, con)
            c.CommandTimeout = 120
            If _tx IsNot Nothing AndAlso _tx.Connection Is con Then c.Transaction = _tx
            If param IsNot Nothing Then
                For Each p In param.GetType().GetProperties()
                    Dim v = p.GetValue(param)
                    ' An empty list here turns "IN @Name" into "IN ()" and adds no parameter,
                    ' whereas Dapper writes an always-false subquery such as "(SELECT @Name WHERE
                    ' 1 = 0)" for an empty list.
                    If TypeOf v Is IEnumerable AndAlso Not TypeOf v Is String Then
                        Dim names As New List(Of String)
                        For Each item In DirectCast(v, IEnumerable)
                            names.Add("@" & p.Name & names.Count)
                            c.Parameters.AddWithValue(names.Last(), item)
                        Next
                        c.CommandText = Text.RegularExpressions.Regex.Replace(c.CommandText, "@" & p.Name & "\b", "(" & String.Join(", ", names) & ")")
                    Else
                        c.Parameters.AddWithValue("@" & p.Name, v)
                    End If
                Next
            End If
            Return c
        End Function

        Private Function CurTx(con As MySqlConnection) As IDbTransaction
            If _tx IsNot Nothing AndAlso _tx.Connection Is con Then Return _tx
            Return Nothing
        End Function

        Public Function My_SELECT(con As MySqlConnection, sql As String, Optional db As String = "", Optional param As Object = Nothing) As DataTable
            Dim dt As New DataTable
            Try
                con = Prepare(con, db)
                Using c = Cmd(con, sql, param), da As New MySqlDataAdapter(c)
                    da.Fill(dt)
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & vbLf & sql, False)
                If _tx IsNot Nothing Then Throw
            End Try
            Return dt
        End Function

        ' Runs one statement; newId gets LAST_INSERT_ID(). Returns the affected row count (-1 on error).
        Public Function My_EXECUTE(con As MySqlConnection, sql As String, Optional db As String = "", Optional ByRef newId As Long = 0, Optional param As Object = Nothing) As Integer
            Try
                con = Prepare(con, db)
                Using c = Cmd(con, sql, param)
                    Dim n = c.ExecuteNonQuery()
                    newId = c.LastInsertedId
                    Return n
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & vbLf & sql, False)
                If _tx IsNot Nothing Then Throw
                Return -1
            End Try
        End Function

        Public Function MyReader(con As MySqlConnection, sql As String, Optional db As String = "", Optional param As Object = Nothing) As MySqlDataReader
            con = Prepare(con, db)
            Try
                Return Cmd(con, sql, param).ExecuteReader()
            Catch ex As MySqlException
                ErrLog2(ex.Message & vbLf & sql, False)
                If _tx IsNot Nothing Then Throw
                Return Cmd(con, "SELECT 1 FROM DUAL WHERE 1 = 0").ExecuteReader()
            End Try
        End Function

        ' Runs work inside one transaction on con; rolls back and reports on error.
        Public Sub Transaction(con As MySqlConnection, work As Action)
            Transaction(Of Boolean)(con, Function()
                                              work()
                                              Return True
                                          End Function)
        End Sub

        Public Function Transaction(Of T)(con As MySqlConnection, work As Func(Of T)) As T
            con = Prepare(con, "")
            If _tx IsNot Nothing Then Return work()
            _tx = con.BeginTransaction()
            Try
                Dim r As T = work()
                _tx.Commit()
                Return r
            Catch ex As Exception
                Try : _tx.Rollback() : Catch : End Try
                ErrLog2(ex.ToString, False)
                Msg("저장 중 오류가 발생하여 취소되었습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, MsgIcon.Error, "")
                Return Nothing
            Finally
                _tx = Nothing
            End Try
        End Function

        Public Function DpQuery(Of T)(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As IEnumerable(Of T)
            con = Prepare(con, db)
            DapperMapper.SetTypeMap(GetType(T))
            Return con.Query(Of T)(sql, param, CurTx(con)).ToList()
        End Function

        Public Function DpQuery(Of T1, T2, TR)(con As MySqlConnection, sql As String, map As Func(Of T1, T2, TR), Optional param As Object = Nothing, Optional db As String = "", Optional splitOn As String = "Id") As IEnumerable(Of TR)
            con = Prepare(con, db)
            DapperMapper.SetTypeMap(GetType(T1)) : DapperMapper.SetTypeMap(GetType(T2))
            Return con.Query(Of T1, T2, TR)(sql, map, param, CurTx(con), True, splitOn).ToList()
        End Function

        Public Function DpQuery(Of T1, T2, T3, TR)(con As MySqlConnection, sql As String, map As Func(Of T1, T2, T3, TR), Optional param As Object = Nothing, Optional db As String = "", Optional splitOn As String = "Id") As IEnumerable(Of TR)
            con = Prepare(con, db)
            DapperMapper.SetTypeMap(GetType(T1)) : DapperMapper.SetTypeMap(GetType(T2)) : DapperMapper.SetTypeMap(GetType(T3))
            Return con.Query(Of T1, T2, T3, TR)(sql, map, param, CurTx(con), True, splitOn).ToList()
        End Function

        Public Function DpQueryFirst(Of T)(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As T
            con = Prepare(con, db)
            DapperMapper.SetTypeMap(GetType(T))
            Dim r = con.QueryFirstOrDefault(Of T)(sql, param, CurTx(con))
            If r Is Nothing AndAlso GetType(T) Is GetType(String) Then Return CType(CObj(""), T)
            Return r
        End Function

        Public Function DpExecute(con As MySqlConnection, sql As String, Optional param As Object = Nothing, Optional db As String = "") As Integer
            con = Prepare(con, db)
            Return con.Execute(sql, param, CurTx(con))
        End Function

        ' ---- tables ----
        Public Function TableExists(db As String, table As String) As Boolean
            If String.IsNullOrEmpty(db) Then db = WSREC.DBDir
            Dim dt = My_SELECT(myCon, "SELECT 1 FROM information_schema.tables WHERE table_schema = @db AND table_name = @table LIMIT 1", db, New With {db, table})
            Return dt.Rows.Count > 0
        End Function

        Public Function TableExist(con As MySqlConnection, errMsg As String, db As String, table As String, Optional create As Boolean = False) As Boolean
            If TableExists(db, table) Then Return True
            If create Then
                TableCreate(con, "", db, table)
                Return TableExists(db, table)
            End If
            Return False
        End Function

        ' Makes a table from the template of its kind (db/templates/<name without trailing digits>.sql).
        Public Function TableCreate(con As MySqlConnection, kind As String, db As String, table As String) As Boolean
            If String.IsNullOrEmpty(db) Then db = WSREC.DBDir
            Dim tpl = TemplateOf(table)
            If tpl = "" AndAlso kind <> "" AndAlso Not kind.EndsWith("jinryo") Then tpl = TemplateOf(kind)
            If tpl = "" Then Return TableExists(db, table)
            My_EXECUTE(con, tpl.Replace("%TABLE%", table), db)
            TableManagement.Instance.Forget(db, table)
            Return True
        End Function

        Public Sub TableCreate(con As MySqlConnection, list As List(Of CreateTableRecord))
            For Each r In list
                TableCreate(con, r.Kind, r.DBName, r.TableName)
            Next
        End Sub

        Private Function TemplateOf(table As String) As String
            Dim kind = Text.RegularExpressions.Regex.Replace(If(table, "").ToLower(), "\d+$", "")
            Using s = GetType(modCommon).Assembly.GetManifestResourceStream("templates." & kind & ".sql")
                If s Is Nothing Then Return ""
                Using rd As New IO.StreamReader(s)
                    Return rd.ReadToEnd()
                End Using
            End Using
        End Function

        ' SQL expression that gives the resident number column (stored plain here).
        Public Function Decryptsql(col As String, Optional asName As String = "") As String
            Return $"IFNULL({col}, '')" & If(asName <> "", " AS " & asName, "")
        End Function

        Public Function ServerTimeSeek() As String
            Dim dt = My_SELECT(myCon, "SELECT DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') AS t", WSREC.DBDir)
            If dt.Rows.Count > 0 Then Return dt.Rows(0)(0).ToString()
            Return Now.ToString("yyyyMMddHHmmss")
        End Function

        Public Sub ErrLog2(text As String, Optional show As Boolean = False)
            Try
                IO.File.AppendAllText(IO.Path.Combine(IO.Path.GetTempPath(), "lannoLia-error.log"), $"{Now:yyyy-MM-dd HH:mm:ss} {text}{vbLf}")
            Catch
            End Try
            Console.Error.WriteLine(text)
            If show Then MessageBox.Show(text, "오류", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

        ' Finds a class by its name, as CreateObject does, wherever its assembly lies (the named DLL beside the program, the
        ' loaded assemblies, the application folder's assemblies not loaded yet) and makes one.
        Public Function DllReflection(dllName As String, className As String, Optional args As Object() = Nothing) As Object
            Dim want = className.Split("."c).Last()
            Dim asms As New List(Of Assembly)(AppDomain.CurrentDomain.GetAssemblies())
            Dim file = IO.Path.Combine(APPPATH, dllName)
            If IO.File.Exists(file) Then
                Try : asms.Insert(0, Assembly.LoadFrom(file)) : Catch : End Try
            End If
            For Each a In asms
                Dim types As Type()
                Try : types = a.GetTypes() : Catch ex As ReflectionTypeLoadException : types = ex.Types.Where(Function(x) x IsNot Nothing).ToArray() : Catch : Continue For : End Try
                For Each t In types
                    If t.Name = want AndAlso t.IsClass AndAlso Not t.IsAbstract Then
                        Try
                            Return Activator.CreateInstance(t, args)
                        Catch ex As MissingMethodException
                            If args IsNot Nothing Then Return Activator.CreateInstance(t)
                        End Try
                    End If
                Next
            Next
            Dim loaded = asms.Select(Function(a) a.GetName().Name).ToList(), more = 0
            For Each f In IO.Directory.GetFiles(APPPATH, "*.dll")
                Try
                    If Not loaded.Contains(AssemblyName.GetAssemblyName(f).Name) Then Assembly.LoadFrom(f) : more += 1
                Catch
                End Try
            Next
            If more > 0 Then Return DllReflection(dllName, className, args)
            Throw New TypeLoadException($"{className} ({dllName}) is not loaded")
        End Function
    End Module

    ' Columns map to properties by [Column] name, by the name without its table prefix (jy_auto -> Auto), or as is.
    Public Class DapperMapper
        Private Shared ReadOnly done As New HashSet(Of Type)
        Public Shared Sub SetTypeMap(t As Type)
            If t Is Nothing OrElse t.IsPrimitive OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(Object) Then Return
            SyncLock done
                If Not done.Add(t) Then Return
            End SyncLock
            SqlMapper.SetTypeMap(t, New CustomPropertyTypeMap(t, Function(tt, col) FindProp(tt, col)))
        End Sub
        Private Shared Function FindProp(t As Type, col As String) As PropertyInfo
            Dim ps = t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            For Each p In ps
                For Each a In p.GetCustomAttributes(True)
                    If a.GetType().Name = "ColumnAttribute" Then
                        Dim n = TryCast(a.GetType().GetProperty("Name")?.GetValue(a), String)
                        If String.Equals(n, col, StringComparison.OrdinalIgnoreCase) Then Return p
                    End If
                Next
            Next
            Dim p1 = ps.FirstOrDefault(Function(p) String.Equals(p.Name, col, StringComparison.OrdinalIgnoreCase))
            If p1 IsNot Nothing Then Return p1
            Dim i = col.IndexOf("_"c)
            If i >= 0 Then
                Dim rest = col.Substring(i + 1)
                Return ps.FirstOrDefault(Function(p) String.Equals(p.Name, rest, StringComparison.OrdinalIgnoreCase) OrElse String.Equals(p.Name, rest.Replace("_", ""), StringComparison.OrdinalIgnoreCase))
            End If
            Return Nothing
        End Function
    End Class

    ' Remembers which tables exist (checked once per name).
    Public Class TableManagement
        Public Shared ReadOnly Property Instance As New TableManagement
        Private ReadOnly known As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Public Function Exists(db As String, table As String) As Boolean
            Dim k = db & "." & table
            Dim v As Boolean
            If known.TryGetValue(k, v) AndAlso v Then Return True
            v = TableExists(db, table)
            known(k) = v
            Return v
        End Function
        Friend Sub Forget(db As String, table As String)
            known.Remove(db & "." & table)
        End Sub
    End Class

    Public Class CertRecord
        Public certYes As Boolean
        Public certIndex As Integer
        Public certID As String = ""
        Public certDN As String = ""
    End Class
End Namespace
