' The host's part, and no more: reads its settings (App.config, else the defaults below), opens myCon, sets the
' shared globals, signs the user in, and calls a clsEMRWardRecode entry point the way a host does.
Imports System.Configuration
Imports MySql.Data.MySqlClient
Imports cspModCommon
Imports cspVarSetup.clsVarSetup

''' <summary>
''' Brings up the database connection and shared globals that the clsEMRWardRecode screens read,
''' then opens one named screen with the arguments that screen takes. Setting resolves each value
''' from App.config, the port variable and the Defaults table. Start must run before Open. Start
''' connects myCon, builds WSREC by reflection, fills Saup, Hanbang, MixPrintPgName and the four
''' WKSREC business slots, and returns the signed-in user. Open matches the name case-insensitively,
''' reads the chart's latest admission through Patient, and passes these globals and the user to the
''' matching entry point.
''' </summary>
Public Module Host
    ''' <summary>
    ''' PickForm lists these names and Program checks them. Open dispatches on the spelling stored
    ''' here, so a new entry needs both a name here and a Case branch in Open.
    ''' </summary>
    Public ReadOnly EntryPoints As String() = {
        "GanhoApp", "WorkList", "EMRKardex", "BatchBST", "Acting", "Pickup", "BatchPickup", "BatchActing",
        "dementiaResultList", "NsNHApp", "NsApp", "PainList", "BatchInsulin", "BatchNursingRecord", "BatchVitalSign",
        "nsStatistics", "NtpCode", "CatheterMng", "MixPrint", "NsPsyShow", "NsDRGShow", "GumsaResultReadLoad"}

    ' Used when App.config is absent or leaves a key out; LANNOLIA_DB_PORT, when set, overrides Port.
    Private ReadOnly Defaults As New Dictionary(Of String, String) From {
        {"Server", "127.0.0.1"}, {"Port", "3306"}, {"User", "lannolia"}, {"Password", "lannolia"},
        {"DBDir", "cs2002"}, {"JinryoDir", "jinryo"}, {"MisDir", "mis"}, {"Saup", "01"}, {"HanbangSaup", ""},
        {"UserId", "NURSE"}, {"WSREC.GanhoGubun", "0"}, {"WSREC.NewByEntry", "Y"}, {"Hanbang", "False"}, {"MixPrintPgName", ""}}

    ' The business code the entry points are opened for, their 한방 side and MixPrint's program name (첩약/표지 tabs).
    Public Saup As String, Hanbang As Boolean, MixPrintPgName As String

    Public Function Setting(key As String) As String
        Dim v As String = ConfigurationManager.AppSettings(key)
        ' If(a, b) keeps the environment value whenever the variable exists, even when it is an
        ' empty string, and falls back to App.config only when the variable is absent.
        If key = "Port" Then v = If(Environment.GetEnvironmentVariable("LANNOLIA_DB_PORT"), v)
        ' A key found nowhere comes back as an empty string, never Nothing. An empty Port would
        ' make CInt throw in Start.
        If v Is Nothing AndAlso Defaults.ContainsKey(key) Then v = Defaults(key)
        Return If(v, "")
    End Function

    ' Opens myCon, sets the globals a host sets and signs the user in; a user the database refuses throws.
    Public Function Start(Optional userId As String = Nothing) As userRecord
        ' Start may be called again: the previous connection is closed before a new one is opened.
        If modCommon.myCon IsNot Nothing Then modCommon.myCon.Close()
        modCommon.Connect(Setting("Server"), Setting("User"), Setting("Password"), CInt(Setting("Port")), Setting("DBDir"))

        ' The structure is boxed into a ValueType so the reflection SetValue calls below change
        ' this one boxed copy. Calling SetValue on an unboxed structure would write into a
        ' temporary copy, and the change would be lost.
        Dim ws As ValueType = New SuRec With {.DBDir = Setting("DBDir"), .JinryoDir = Setting("JinryoDir"), .MisDir = Setting("MisDir")}
        ' Keys come from both Defaults and App.config, so a WSREC. setting present only in
        ' App.config is still applied. Distinct stops a key present in both from being handled
        ' twice.
        Dim keys = Defaults.Keys.Concat(ConfigurationManager.AppSettings.AllKeys).Distinct()
        For Each key In keys.Where(Function(k) k.StartsWith("WSREC."))
            ' Substring(6) drops the "WSREC." prefix, so WSREC.GanhoGubun sets the field
            ' GanhoGubun. A name with no matching public field is skipped.
            Dim fld = GetType(SuRec).GetField(key.Substring(6))
            ' Convert.ChangeType turns the setting text into the field's type. Text that does not
            ' convert, such as "abc" for a numeric field, throws here.
            If fld IsNot Nothing Then fld.SetValue(ws, Convert.ChangeType(Setting(key), fld.FieldType))
        Next
        ' Unboxing copies the filled structure into the global that Open later passes as ws.
        modCommon.WSREC = DirectCast(ws, SuRec)

        Saup = Setting("Saup")
        Hanbang = CBool(Setting("Hanbang"))
        MixPrintPgName = Setting("MixPrintPgName")
        ' The list is trimmed so spaces around commas, as in "02, 04", still match the two-digit
        ' codes below. An empty setting gives one empty entry, which matches no code.
        Dim han = Split(Setting("HanbangSaup"), ",").Select(Function(s) Trim(s)).ToArray()
        ' Slots 1 to 4 get codes "01" to "04". kSetup11 is "Y" for the codes listed in
        ' HanbangSaup: with "02,04", slots 2 and 4 get "Y" and slots 1 and 3 get "N".
        For i As Integer = 1 To 4
            modCommon.WKSREC(i).Saup = Format(i, "00")
            modCommon.WKSREC(i).kSetup11 = If(han.Contains(Format(i, "00")), "Y", "N")
        Next
        modCommon.BaseListR.Load(modCommon.myCon)
        ' Scratch tables are named after the computer, so keep only characters a table name takes.
        modCommon.COMNAME = Text.RegularExpressions.Regex.Replace(Environment.MachineName, "[^A-Za-z0-9_]", "_")

        ' A caller's user id wins over the UserId setting.
        If userId Is Nothing Then userId = Setting("UserId")
        Dim user As userRecord = Nothing
        ' Program catches this exception and exits with code 1.
        If Not modCommon.SignIn(userId, user) Then Throw New UnauthorizedAccessException("Sign-in refused for user id '" & userId & "'.")
        Return user
    End Function

    ' The patient fields a host passes with a chart: the chart's latest admission.
    Private Function Patient(chart As String) As Dictionary(Of String, String)
        ' Every key is present with an empty value first, so callers can index p without checks
        ' when there is no chart, no matching row, or a missing column.
        Dim p As New Dictionary(Of String, String)
        For Each c In {"it_suname", "it_ibymd", "it_teymd", "it_bscode", "it_sex", "it_jinchal"}
            p(c) = ""
        Next
        If chart = "" Then Return p
        ' The schema name comes from WSREC, so Start must have run first. DESC with LIMIT 1 keeps
        ' only the row with the highest it_ibymd.
        Using cmd As New MySqlCommand("SELECT * FROM " & modCommon.WSREC.DBDir & ".it WHERE it_chart = @c ORDER BY it_ibymd DESC LIMIT 1", modCommon.myCon)
            cmd.Parameters.AddWithValue("@c", chart)
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    For Each c In p.Keys.ToList()
                        ' Only columns the row actually has are copied, found by name. DBNull
                        ' becomes an empty string through ToString, and every value is trimmed.
                        If Enumerable.Range(0, r.FieldCount).Any(Function(i) r.GetName(i) = c) Then p(c) = Trim(r(c).ToString())
                    Next
                End If
            End Using
        End Using
        Return p
    End Function

    ' Calls the entry point with the arguments a host passes (Hanbang and MixPrint's pgName from App.config, CalYmd empty).
    Public Sub Open(entryPoint As String, user As userRecord, Optional chart As String = "")
        ' The lookup returns the stored spelling, so "worklist" given on the command line still
        ' reaches Case "WorkList".
        Dim entry = EntryPoints.FirstOrDefault(Function(n) String.Equals(n, entryPoint, StringComparison.OrdinalIgnoreCase))
        If entry Is Nothing Then Throw New ArgumentException("Unknown entry point '" & entryPoint & "'. Use one of: " & String.Join(", ", EntryPoints))
        ' A Nothing chart is normalised to an empty string before it is passed to Patient and to
        ' the entry points.
        If chart Is Nothing Then chart = ""
        Dim e As New lannoLia.clsEMRWardRecode
        ' app is the launcher's own folder, passed to the entry points that take a startup path.
        Dim ws = modCommon.WSREC, con = modCommon.myCon, app = Application.StartupPath
        ' Patient runs for every entry point, including those that ignore the fields; with an
        ' empty chart it issues no query.
        Dim p = Patient(chart)
        Select Case entry
            ' GanhoApp gets today's date as yyyyMMdd plus the admission fields from Patient.
            Case "GanhoApp" : e.GanhoApp(Saup, chart, p("it_suname"), "", p("it_jinchal"), Format(Now, "yyyyMMdd"), p("it_ibymd"),
                                         p("it_bscode"), p("it_teymd"), p("it_sex"), "", "", user, Hanbang, CalYmd:="")
            Case "WorkList" : e.WorkList(ws, con, "", Saup, user.Jinchal, user, app, Hanbang, CalYmd:="")
            ' EMRKardex gets Nothing rather than an empty string when no chart was given.
            Case "EMRKardex" : e.EMRKardex(ws, con, Saup, user, app, Hanbang, chart:=If(chart = "", Nothing, chart), CalYmd:="")
            Case "BatchBST" : e.BatchBST(ws, con, Saup, user, user.Bu, user.SeBu, Hanbang, app, CalYmd:="")
            Case "Acting" : e.Acting(user, Hanbang, Saup, chart, CalYmd:="")
            Case "Pickup" : e.Pickup(user, Hanbang, Saup, chart, CalYmd:="")
            Case "BatchPickup" : e.BatchPickup(ws, con, Saup, chart, user.Jinchal, "", user, Hanbang, CalYmd:="")
            Case "BatchActing" : e.BatchActing(ws, con, Saup, chart, user.Jinchal, "", user, Hanbang, CalYmd:="")
            Case "dementiaResultList" : e.dementiaResultList(ws, con, "1", user, app, False, Hanbang, CalYmd:="")
            Case "NsNHApp" : e.NsNHApp(ws, con, user, app, Hanbang, CalYmd:="")
            Case "NsApp" : e.NsApp(ws, con, user, app, Hanbang, Chart:=chart, CalYmd:="")
            Case "PainList" : e.PainList(ws, con, Saup, chart, p("it_suname"), p("it_ibymd"), p("it_bscode"), user, app, CalYmd:="")
            ' The three batch entry points take the connection before ws, plus the whole WKSREC
            ' array filled by Start.
            Case "BatchInsulin" : e.BatchInsulin(con, ws, modCommon.WKSREC, user, app, Hanbang, CalYmd:="")
            Case "BatchNursingRecord" : e.BatchNursingRecord(con, ws, modCommon.WKSREC, user, app, Hanbang, CalYmd:="")
            Case "BatchVitalSign" : e.BatchVitalSign(con, ws, modCommon.WKSREC, user, app, Hanbang, CalYmd:="")
            Case "nsStatistics" : e.nsStatistics(ws, con, user, app, Hanbang, CalYmd:="")
            Case "NtpCode" : e.NtpCode(ws, con, user, app, CalYmd:="")
            ' CatheterMng, MixPrint and NsDRGShow are the only calls here made without CalYmd.
            Case "CatheterMng" : e.CatheterMng(con, user, chart, p("it_ibymd"), p("it_bscode"), Saup, "1", "", p("it_jinchal"))
            Case "MixPrint" : e.MixPrint(ws, con, user, chart, "1", MixPrintPgName, Hanbang)
            Case "NsPsyShow" : e.NsPsyShow(user, CalYmd:="")
            Case "NsDRGShow" : e.NsDRGShow(chart, user)
            Case "GumsaResultReadLoad" : e.GumsaResultReadLoad(user, CalYmd:="")
        End Select
    End Sub
End Module
