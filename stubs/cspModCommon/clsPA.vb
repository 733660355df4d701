' Replacement for the maker's library cspModCommon (clsPA), written from its callers in lannoLia:
' acting (md/hmd dose slots, jy/ji acting counts, jr acting state) and pickup (jy/ch/ji pickup state, jr pickup state) writes.
Imports MySql.Data.MySqlClient

Namespace cspModCommon
    ' One dose slot: check ("0" none, "1" given, "2" refused), nurse, time.
    Public Structure TimeStampRecord
        Public Chk As Integer
        Public User As String
        Public uName As String
        Public tTime As String
        Public timeCheck As String
    End Structure

    Public Class clsPA
        ' One md row (a day's acting of one order): slots 1..6.
        Public Class mdRecord
            Public Auto As Long
            Public Saup, Chart, IbYmd, Ymd, Teymd, Yuhyung, bsCode, Jinchal, Suname As String
            Public Dup As Integer
            Public ilto, Haesu As Double
            Public hCode, mCode, Yongbup, YongbupName, Chamgo, ysCode, Username, Etc1 As String
            Public jyAuto As Long
            Public Chk(6), User(6), Time(6) As String
            Public actingHaesu As Integer
            Public tActing As Integer
            Public Sub New(Optional clear As Boolean = True)
                For i = 0 To 6
                    Chk(i) = "0" : User(i) = "" : Time(i) = ""
                Next
            End Sub
        End Class

        Private Shared Function MdTable(hanbang As Boolean) As String
            Return If(hanbang, "hmd", "md")
        End Function

        ' The 한방 order databases are MisDir + business.
        Private Shared Function IsHanDb(db As String) As Boolean
            Return Not String.IsNullOrEmpty(WSREC.MisDir) AndAlso WSREC.MisDir <> WSREC.JinryoDir AndAlso If(db, "").StartsWith(WSREC.MisDir, StringComparison.OrdinalIgnoreCase)
        End Function

        ' A value as text for a parameter ("" for Nothing).
        Private Shared Function S(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function

        ' ---- code tables read once per search ----
        Public Shared Function GetDicBr(hanbang As Boolean) As Dictionary(Of String, DataRow)
            Return ToDic(My_SELECT(myCon, $"SELECT * FROM {If(hanbang, "hbr", "br")} WHERE br_code LIKE '13%'", WSREC.DBDir), "br_code")
        End Function

        Public Shared Function GetDicKt(hanbang As Boolean) As Dictionary(Of String, DataRow)
            Return ToDic(My_SELECT(myCon, $"SELECT * FROM {If(hanbang, "hkt", "kt")} WHERE kt_code LIKE '25%'", WSREC.DBDir), "kt_code")
        End Function

        Public Shared Function GetDicYs(hanbang As Boolean) As Dictionary(Of String, DataRow)
            Return ToDic(My_SELECT(myCon, $"SELECT * FROM {If(hanbang, "hys", "ys")}", WSREC.DBDir), "ys_code")
        End Function

        Private Shared Function ToDic(dt As DataTable, key As String) As Dictionary(Of String, DataRow)
            Dim d As New Dictionary(Of String, DataRow)(StringComparer.OrdinalIgnoreCase)
            For Each r As DataRow In dt.Rows
                Dim k = r(key).ToString().Trim()
                If Not d.ContainsKey(k) Then d.Add(k, r)
            Next
            Return d
        End Function

        Private Shared Function Col(r As DataRow, name As String) As String
            If r Is Nothing OrElse Not r.Table.Columns.Contains(name) OrElse IsDBNull(r(name)) Then Return ""
            Return r(name).ToString().Trim()
        End Function

        Public Shared Function GetYongbupNameDicBr(dbr As Dictionary(Of String, DataRow), hCode As String, yongbup As String, wecode As String, hanbang As Boolean) As String
            Dim r As DataRow = Nothing
            If dbr IsNot Nothing AndAlso dbr.TryGetValue("13" & Trim(yongbup), r) Then Return Col(r, "br_myung")
            Return Trim(yongbup)
        End Function

        ' The dose times of an order into slots 1..6 ("HH:mm"), at most Haesu of them: the order's own acting times (jy_etc24,
        ' e.g. "0800,1300"), else the dose pattern and the times of kt 25xx (4 digits per slot) as modEMRWardRecord.timeStamp
        ' finds them: a drug (03) takes the pattern of its usage (br_toyak) when it has a br row; with no kt row each pattern
        ' slot is at 00:00 (an injection (04): 08:00 13:00 18:00 22:00).
        Public Shared Sub TimeStamp(ByRef ts() As TimeStampRecord, hCode As String, haesu As Double, yongbup As String, hanbang As Boolean, actingTime As String,
                                    ysCode As String, dYs As Dictionary(Of String, DataRow), dKt As Dictionary(Of String, DataRow), dBr As Dictionary(Of String, DataRow))
            If ts Is Nothing OrElse ts.Length < 7 Then ReDim Preserve ts(6)
            For i = 0 To 6
                ts(i) = New TimeStampRecord With {.Chk = 0, .User = "", .uName = "", .tTime = "", .timeCheck = "0"}
            Next
            Dim n = CInt(Math.Min(Math.Max(haesu, 0), 6))
            Dim own = Split(Trim(actingTime), ",").Select(Function(x) Mtrim(x)).Where(Function(x) x.Length >= 4).ToList()
            If own.Count > 0 Then
                For i = 1 To Math.Min(own.Count, 6)
                    ts(i).tTime = Ttrim(own(i - 1)) : ts(i).timeCheck = "1"
                Next
                Return
            End If
            Dim h = Trim(hCode)
            Dim pattern = New String("1"c, n).PadRight(6, "0"c)
            Dim br As DataRow = Nothing, kt As DataRow = Nothing
            Dim uj As String, times As String
            If h = "03" Then
                uj = "32"
                If Trim(yongbup) <> "" AndAlso dBr IsNot Nothing AndAlso dBr.TryGetValue("13" & Trim(yongbup), br) Then
                    Dim u = Col(br, "br_username")
                    If u = "1" OrElse (u = "3" AndAlso Not hanbang) Then uj = "3" & u
                    pattern = Col(br, "br_toyak") & "00"
                ElseIf n = 2 Then
                    pattern = "101000"
                End If
                times = If(dKt IsNot Nothing AndAlso dKt.TryGetValue("25" & uj, kt), Col(kt, "kt_myung"), "0800130018002200")
            Else
                If h = "04" AndAlso n = 2 Then pattern = "101000"
                Select Case If(hanbang AndAlso h <> "15", "", h)
                    Case "10" : uj = "A" & n
                    Case "11" : uj = "B" & n
                    Case "12" : uj = "C" & n
                    Case "13", "14", "15" : uj = "D" & n
                    Case Else : uj = Mid(h, 2, 1) & n
                End Select
                If dKt Is Nothing OrElse Not dKt.TryGetValue("25" & uj, kt) Then
                    times = If(h = "04", "0800130018002200", "000000000000000000000000")
                Else
                    times = Col(kt, "kt_myung")
                    If Not hanbang AndAlso h = "04" AndAlso n = 2 Then times = Strings.Left(times, 4) & "0000" & Mid(times, 5, 4) & "0000"
                End If
            End If
            Dim k = 0
            For i = 1 To 6
                If Mid(pattern, i, 1) = "1" AndAlso (n = 0 OrElse k < n) Then
                    Dim t = Mid(times, (i - 1) * 4 + 1, 4)
                    k += 1
                    If t.Length = 4 Then ts(i).tTime = Ttrim(t) : ts(i).timeCheck = "1"
                End If
            Next
        End Sub

        ' Reads the md columns of a search row (md_chk1.., md_user1.., md_time1..) into the slots.
        Public Shared Sub mdRead2(row As DataRow, haesu As Double, yongbup As String, ByRef ts() As TimeStampRecord, ByRef mdDup As Integer, ByRef mdUser As String, ByRef mdAuto As Integer, hanbang As Boolean)
            mdAuto = CInt(Val(Col(row, "md_auto")))
            mdDup = CInt(Val(Col(row, "md_dup")))
            mdUser = Col(row, "md_username")
            If mdAuto = 0 Then Return
            For i = 1 To 6
                Dim t = Col(row, "md_time" & i)
                ts(i).Chk = CInt(Val(Col(row, "md_chk" & i)))
                ts(i).User = Col(row, "md_user" & i)
                If Mtrim(t).Length >= 4 Then ts(i).tTime = Ttrim(t) : ts(i).timeCheck = "1"
            Next
        End Sub

        Public Shared Function mdAutoSeek(saup As String, chart As String, ymd As String, jyAuto As Long, hanbang As Boolean) As Long
            Dim dt = My_SELECT(myCon, $"SELECT md_auto FROM {MdTable(hanbang)} WHERE md_saup = @saup AND md_chart = @chart AND md_ymd = @ymd AND md_jyauto = @jyAuto AND md_dc <> '1' ORDER BY md_auto LIMIT 1", WSREC.DBDir,
                               New With {.saup = S(saup), .chart = S(chart), .ymd = S(ymd), jyAuto})
            Return If(dt.Rows.Count = 0, 0, CLng(dt.Rows(0)(0)))
        End Function

        ' The slot columns 1..6 as SET parts with the parameters @chk1, @user1, @time1 .. @time6.
        Private Shared Function SlotSql() As String
            Dim sb As New Text.StringBuilder
            For i = 1 To 6
                sb.Append($", md_chk{i} = @chk{i}, md_user{i} = @user{i}, md_time{i} = @time{i}")
            Next
            Return sb.ToString()
        End Function

        Public Shared Function InsertMd(db As String, md As mdRecord, hanbang As Boolean, userId As String, userName As String, Optional x As Boolean = False) As Long
            Dim t = MdTable(hanbang)
            If md.Dup = 0 Then
                Dim dt = My_SELECT(myCon, $"SELECT IFNULL(MAX(md_dup), 0) + 1 FROM {t} WHERE md_saup = @saup AND md_chart = @chart AND md_ymd = @ymd", WSREC.DBDir,
                                   New With {.saup = S(md.Saup), .chart = S(md.Chart), .ymd = S(md.Ymd)})
                md.Dup = CInt(dt.Rows(0)(0))
            End If
            Dim id As Long
            My_EXECUTE(myCon, $"INSERT INTO {t} SET md_saup = @saup, md_chart = @chart, md_ibymd = @ibymd, md_ymd = @ymd, md_dup = @dup,
                md_teymd = @teymd, md_yuhyung = @yuhyung, md_bscode = @bscode, md_jinchal = @jinchal, md_suname = @suname,
                md_nurse = @nurse, md_ilto = @ilto, md_haesu = @haesu, md_hcode = @hcode, md_mcode = @mcode, md_yongbup = @yongbup,
                md_chamgo = @chamgo, md_yscode = @yscode, md_username = @username, md_jyauto = @jyauto,
                md_etc1 = @etc1, md_etc2 = @etc2, md_dc = '0'{SlotSql()}", WSREC.DBDir, id,
                       New With {.saup = S(md.Saup), .chart = S(md.Chart), .ibymd = S(md.IbYmd), .ymd = S(md.Ymd), .dup = md.Dup,
                           .teymd = S(md.Teymd), .yuhyung = S(md.Yuhyung), .bscode = S(md.bsCode), .jinchal = S(md.Jinchal), .suname = S(md.Suname),
                           .nurse = S(userName), .ilto = md.ilto, .haesu = md.Haesu, .hcode = S(md.hCode), .mcode = S(md.mCode), .yongbup = S(md.YongbupName),
                           .chamgo = S(md.Chamgo), .yscode = S(md.ysCode), .username = S(If(md.Username, userId)), .jyauto = md.jyAuto,
                           .etc1 = S(md.Etc1), .etc2 = S(md.Yongbup),
                           .chk1 = S(md.Chk(1)), .user1 = S(md.User(1)), .time1 = S(md.Time(1)), .chk2 = S(md.Chk(2)), .user2 = S(md.User(2)), .time2 = S(md.Time(2)),
                           .chk3 = S(md.Chk(3)), .user3 = S(md.User(3)), .time3 = S(md.Time(3)), .chk4 = S(md.Chk(4)), .user4 = S(md.User(4)), .time4 = S(md.Time(4)),
                           .chk5 = S(md.Chk(5)), .user5 = S(md.User(5)), .time5 = S(md.Time(5)), .chk6 = S(md.Chk(6)), .user6 = S(md.User(6)), .time6 = S(md.Time(6))})
            md.Auto = id
            Return id
        End Function

        Public Shared Sub UpdateMd(db As String, md As mdRecord, userId As String, Optional x As Boolean = False)
            My_EXECUTE(myCon, $"UPDATE {MdTable(IsHanDb(db))} SET md_username = @username{SlotSql()} WHERE md_auto = @auto", WSREC.DBDir,
                       param:=New With {.username = S(If(md.Username, userId)), .auto = md.Auto,
                           .chk1 = S(md.Chk(1)), .user1 = S(md.User(1)), .time1 = S(md.Time(1)), .chk2 = S(md.Chk(2)), .user2 = S(md.User(2)), .time2 = S(md.Time(2)),
                           .chk3 = S(md.Chk(3)), .user3 = S(md.User(3)), .time3 = S(md.Time(3)), .chk4 = S(md.Chk(4)), .user4 = S(md.User(4)), .time4 = S(md.Time(4)),
                           .chk5 = S(md.Chk(5)), .user5 = S(md.User(5)), .time5 = S(md.Time(5)), .chk6 = S(md.Chk(6)), .user6 = S(md.User(6)), .time6 = S(md.Time(6))})
        End Sub

        ' Acting count (rilto), state (bilto: 1 done, 2 partly) and who/when (etc1 "user<TAB>time") of one order.
        Public Shared Sub UpdateJy(table As String, db As String, actingHaesu As Integer, tActing As Integer, actUser As String, actTime As String, jyAuto As Long, ymd As String)
            My_EXECUTE(myCon, $"UPDATE {table} SET jy_rilto = @actingHaesu, jy_bilto = @tActing, jy_etc1 = @etc1 WHERE jy_auto = @jyAuto", db,
                       param:=New With {actingHaesu, tActing, .etc1 = actUser & vbTab & actTime, jyAuto})
        End Sub

        ' The ji row that mirrors a jy row.
        Public Shared Function JiAutoSeek(db As String, jiTable As String, jrAuto As Long, saup As String, ymd As String, ysCode As String, jyAuto As Long, ByRef errText As String) As Long
            Dim dt = My_SELECT(myCon, $"SELECT jy_auto FROM {jiTable} WHERE jy_jrauto = @jrAuto AND jy_saup = @saup AND jy_ymd = @ymd AND jy_yscode = @ysCode AND jy_dc <> '1' ORDER BY jy_auto LIMIT 1", db,
                               New With {jrAuto, .saup = S(saup), .ymd = S(ymd), .ysCode = S(ysCode)})
            If dt.Rows.Count = 0 Then errText = $"{jiTable}: {ysCode} 없음" : Return 0
            Return CLng(dt.Rows(0)(0))
        End Function

        ' jr_etc4: 2 when every order of the visit is acted, 1 when some are, 0 when none.
        Public Shared Sub JrActingSave(hanbang As Boolean, db As String, jrAuto As Long, chart As String, ymd As String)
            Dim jy = "jy" & Left(ymd, 6), jr = "jr" & Left(ymd, 6)
            Dim baseW = $"FROM {jy} WHERE jy_jrauto = @jrAuto AND jy_chart = @chart AND jy_ymd = @ymd AND jy_gu <> 'M' AND jy_yscode <> '' AND jy_bs <> '2' AND jy_dc <> '1'"
            Dim p = New With {jrAuto, .chart = S(chart), .ymd = S(ymd)}
            Dim st = 2
            If My_SELECT(myCon, $"SELECT jy_auto {baseW} AND jy_bilto <> '1' LIMIT 1", db, p).Rows.Count > 0 Then
                st = If(My_SELECT(myCon, $"SELECT jy_auto {baseW} AND jy_bilto >= 1 LIMIT 1", db, p).Rows.Count > 0, 1, 0)
            End If
            My_EXECUTE(myCon, $"UPDATE {jr} SET jr_etc4 = @st WHERE jr_auto = @jrAuto AND jr_chart = @chart", db, param:=New With {.st = CStr(st), jrAuto, .chart = S(chart)})
        End Sub

        ' Pickup state of orders: jy_bs (1 picked up, 0 cancelled, 2 hold), jy_etc5 "user<TAB>time"; also ch (and ji when Setup204).
        Public Shared Sub JyPickupSave(hanbang As Boolean, db As String, chart As String, jyCode As String, dicJy As Dictionary(Of String, List(Of String)), churi As Integer,
                                       userId As String, curTime As String, dcPickup As Boolean, dcIndex As Integer)
            For Each kv In dicJy
                If kv.Value.Count = 0 Then Continue For
                Dim autos = kv.Value.Select(Function(a) CLng(Val(a))).ToList()
                Dim ym = Right(kv.Key, 6)
                Dim setSql = "jy_bs = @churi, jy_dilto = 1, jy_etc5 = @etc5" &
                             If(dcPickup, ", jy_etc11 = @dcIndex", "") & If(churi > 0, ", jy_changeorder = '0', jy_etc15 = '0'", "")
                Dim p = New With {.churi = CStr(churi), .etc5 = userId & vbTab & curTime, .dcIndex = CStr(dcIndex), autos}
                My_EXECUTE(myCon, $"UPDATE jy{ym} SET {setSql} WHERE jy_auto IN @autos", db, param:=p)
                If UCase(WSREC.Setup204) = "Y" AndAlso TableManagement.Instance.Exists(db, "ji" & ym) Then
                    My_EXECUTE(myCon, $"UPDATE ji{ym} SET {setSql} WHERE jy_auto IN @autos", db, param:=p)
                End If
                Dim ch = If(hanbang, "hch", "ch") & ym
                If TableManagement.Instance.Exists(WSREC.DBDir, ch) Then
                    My_EXECUTE(myCon, $"UPDATE {ch} SET ch_etc3 = @churi{If(dcPickup, ", ch_etc7 = @dcIndex", "")} WHERE ch_jyauto IN @autos", WSREC.DBDir, param:=p)
                End If
            Next
        End Sub

        ' jr_etc3 (pickup) and jr_etc4 (acting) of each visit: 2 when every counted order is done, 1 when some are, 0 when none; jr_etc5 "user<TAB>time".
        Public Shared Sub JrPickupSave(hanbang As Boolean, db As String, dicJr As Dictionary(Of String, List(Of String)), chart As String, userId As String, curTime As String)
            For Each kv In dicJr
                Dim ym = Right(kv.Key, 6)
                For Each a In kv.Value
                    Dim jrAuto = CLng(Val(a))
                    Dim dt = My_SELECT(myCon, $"SELECT COUNT(*), SUM(jy_bs >= '1'), SUM(jy_bilto >= 1) FROM jy{ym} WHERE jy_jrauto = @jrAuto AND jy_gu <> 'M' AND jy_yscode <> '' AND jy_dc <> '1'", db, New With {jrAuto})
                    If dt.Rows.Count = 0 Then Continue For
                    Dim n = Val(dt.Rows(0)(0) & ""), picked = Val(dt.Rows(0)(1) & ""), acted = Val(dt.Rows(0)(2) & "")
                    Dim st = Function(k As Double) If(n > 0 AndAlso k >= n, "2", If(k > 0, "1", "0"))
                    My_EXECUTE(myCon, $"UPDATE jr{ym} SET jr_etc3 = @etc3, jr_etc4 = @etc4, jr_etc5 = @etc5 WHERE jr_auto = @jrAuto AND jr_chart = @chart", db,
                               param:=New With {.etc3 = st(picked), .etc4 = st(acted), .etc5 = userId & vbTab & curTime, jrAuto, .chart = S(chart)})
                Next
            Next
        End Sub
    End Class
End Namespace
