' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: lookups that read the table their names say,
' the signed-in user's rights and the sign-in stand-in.
Imports MySql.Data.MySqlClient
Imports cspVarSetup.clsVarSetup

Namespace cspModCommon
    Partial Module modCommon
        Private Function One(sql As String, Optional db As String = "", Optional param As Object = Nothing) As String
            Dim dt = My_SELECT(myCon, sql, If(db = "", WSREC.DBDir, db), param)
            If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return ""
            Return dt.Rows(0)(0).ToString().Trim()
        End Function

        Public Function wjJuminSeek(chart As Object, Optional x As String = "") As String
            Return One("SELECT wj_jumin FROM wj WHERE wj_chart = @chart LIMIT 1", param:=New With {.chart = chart & ""})
        End Function

        Public Function sunameSeek(chart As Object) As String
            Return One("SELECT wj_suname FROM wj WHERE wj_chart = @chart LIMIT 1", param:=New With {.chart = chart & ""})
        End Function

        ' The doctor in charge on ymd (bsh), else the admission's doctor (it).
        Public Function bshJinchalSeek(con As MySqlConnection, chart As Object, ibymd As Object, ymd As Object) As String
            Dim p = New With {.chart = chart & "", .ibymd = ibymd & "", .ymd = ymd & ""}
            Dim j = One("SELECT bsh_jinchal FROM bsh WHERE bsh_chart = @chart AND bsh_ibymd = @ibymd AND bsh_ymd <= @ymd ORDER BY bsh_ymd DESC LIMIT 1", param:=p)
            If j = "" Then j = One("SELECT it_jinchal FROM it WHERE it_chart = @chart AND it_ibymd = @ibymd LIMIT 1", param:=p)
            Return j
        End Function

        ' Room (bsCode) and doctor (jinchal) of an admission on ymd, from bsh or else it.
        Public Function IbwonJinchal(chart As Object, ibymd As Object, ymd As Object, ByRef bsCode As String, ByRef jinchal As String) As Boolean
            Dim p = New With {.chart = chart & "", .ibymd = ibymd & "", .ymd = ymd & ""}
            Dim dt = My_SELECT(myCon, "SELECT bsh_bscode, bsh_jinchal FROM bsh WHERE bsh_chart = @chart AND bsh_ibymd = @ibymd AND bsh_ymd <= @ymd ORDER BY bsh_ymd DESC LIMIT 1", WSREC.DBDir, p)
            If dt.Rows.Count = 0 Then dt = My_SELECT(myCon, "SELECT it_bscode, it_jinchal FROM it WHERE it_chart = @chart AND it_ibymd = @ibymd LIMIT 1", WSREC.DBDir, p)
            If dt.Rows.Count = 0 Then Return False
            bsCode = dt.Rows(0)(0).ToString().Trim()
            jinchal = dt.Rows(0)(1).ToString().Trim()
            Return True
        End Function

        ' Name of a ward (kind "1") or station (kind "2").
        Public Function bsBaseNameSeek(kind As Object, code As Object) As String
            If CStr(kind) = "2" Then Return One("SELECT bsb_wardname FROM bsbase WHERE bsb_index = '2' AND bsb_ward = @code LIMIT 1", param:=New With {.code = code & ""})
            Return One("SELECT bsb_stationname FROM bsbase WHERE bsb_index = '1' AND bsb_station = @code LIMIT 1", param:=New With {.code = code & ""})
        End Function

        ' Department name (kt code 16xx).
        Public Function buCodeNameSeek(con As MySqlConnection, bu As Object) As String
            Return One("SELECT kt_myung FROM kt WHERE kt_code = @code LIMIT 1", param:=New With {.code = "16" & bu})
        End Function

        Public Function CodeMyungSeek(gubun As String, code As Object) As String
            Return One("SELECT bd_myung FROM basedata WHERE bd_gubun = @gubun AND bd_code = @code LIMIT 1", param:=New With {.gubun = gubun & "", .code = code & ""})
        End Function

        ' ymd: yyyyMMdd, dashed text ("2026-12-05") or a Date.
        Private Function DoctorOn(jinchal As Object, ymd As Object, col As String) As String
            Return One($"SELECT {col} FROM doctor WHERE doctor_code = @jinchal AND doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd) ORDER BY doctor_ymd DESC LIMIT 1",
                       param:=New With {.jinchal = jinchal & "", .ymd = If(TypeOf ymd Is Date, Format(ymd, "yyyyMMdd"), Mtrim(ymd))})
        End Function

        Public Function DoctorSaupSeek3(jinchal As Object, ymd As Object) As String
            Return DoctorOn(jinchal, ymd, "doctor_saup")
        End Function

        Public Function JinchalKwamokSeek(jinchal As Object, ymd As Object) As String
            Return DoctorOn(jinchal, ymd, "doctor_kwamok")
        End Function

        ' "Y" + business code, or "N" + a message when the doctor is not active on ymd.
        Public Function JinchalCheck(jinchal As Object, ymd As Object) As String
            Dim s = DoctorSaupSeek3(jinchal, ymd)
            If s = "" Then Return "N담당 진료의 정보가 없습니다."
            Return "Y" & s
        End Function

        ' A 한방 (Korean medicine) business has its doctors in kwamok 80 and up.
        Public Function GetHanbangBySaup(saup As Object) As Boolean
            Return One("SELECT MIN(doctor_kwamok) FROM doctor WHERE doctor_saup = @saup", param:=New With {.saup = saup & ""}) >= "80"
        End Function

        ' The database holding a business's month order tables.
        Public Function GetJinDBNameBySaup(saup As Object) As String
            Return If(GetHanbangBySaup(saup) AndAlso Not String.IsNullOrEmpty(WSREC.MisDir), WSREC.MisDir, WSREC.JinryoDir) & CStr(saup)
        End Function

        Public Function HistoryTableNameSeek(chart As Object, Optional hanbang As Boolean = False) As String
            Return If(hanbang, "hhistory", "history")
        End Function

        ' Is there a consultation for the visit (table consult)?
        Public Function ConsultExist(saup As Object, weibgu As Object, chart As Object, yuhyung As Object, jinchal As Object, ymd As Object, ibymd As Object, ByRef result As String, x As String) As Boolean
            result = One("SELECT con_auto FROM consult WHERE con_saup = @saup AND con_chart = @chart AND con_ibymd = @ibymd AND con_ymd <= @ymd AND con_dc <> '1' ORDER BY con_ymd DESC LIMIT 1",
                         param:=New With {.saup = saup & "", .chart = chart & "", .ibymd = ibymd & "", .ymd = ymd & ""})
            Return result <> ""
        End Function

        ' This computer's setup value (clientsetup).
        Public Function clientSetupRead(code As String, subCode As String) As String
            Return One("SELECT cls_value FROM clientsetup WHERE cls_comname = @comName AND cls_code = @code AND cls_sub = @subCode LIMIT 1",
                       param:=New With {.comName = COMNAME & "", .code = code & "", .subCode = subCode & ""})
        End Function

        ' Name of a usage code (br / hbr, code "13" + usage).
        Public Function YongbupNameSeek(con As MySqlConnection, hCode As String, yongbup As String, wecode As String, Optional hanbang As Boolean = False) As String
            If Trim(yongbup) = "" Then Return ""
            Return One($"SELECT br_myung FROM {If(hanbang, "hbr", "br")} WHERE br_code = @code LIMIT 1", param:=New With {.code = "13" & yongbup})
        End Function

        ' ---- the signed-in user's rights (table userauth) ----
        Public Function authReadFromID(ByRef user As userRecord, pgName As String) As Boolean
            If String.IsNullOrEmpty(user.ID) Then
                Msg("로그인한 사용자가 없습니다.", MessageBoxButtons.OK, MsgIcon.Warning, "")
                Return False
            End If
            Dim dt = My_SELECT(myCon, "SELECT ua_select, ua_insert, ua_delete, ua_print FROM userauth WHERE ua_id = @id AND ua_pgname = @pgName", WSREC.DBDir, New With {.id = user.ID, .pgName = pgName & ""})
            If dt.Rows.Count = 0 Then
                user.aSelect = "" : user.aInsert = "" : user.aDelete = "" : user.aPrint = ""
            Else
                user.aSelect = dt.Rows(0)(0).ToString() : user.aInsert = dt.Rows(0)(1).ToString()
                user.aDelete = dt.Rows(0)(2).ToString() : user.aPrint = dt.Rows(0)(3).ToString()
            End If
            If user.aSelect <> "1" Then
                Msg($"{user.Name}님은 [{pgName}] 사용 권한이 없습니다." & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MsgIcon.Information, "")
                Return False
            End If
            Return True
        End Function

        ' One right ("S" select, "I" insert, "D" delete, "P" print) of the user on a screen.
        Public Function AuthChk(user As userRecord, pgName As String, kind As String, Optional showMsg As Boolean = True) As Boolean
            Dim col = Select_(kind)
            Dim ok = One($"SELECT {col} FROM userauth WHERE ua_id = @id AND ua_pgname = @pgName", param:=New With {.id = user.ID & "", .pgName = pgName & ""}) = "1"
            If Not ok AndAlso showMsg Then
                Dim what = If(kind = "P", "인쇄", If(kind = "I", "저장", If(kind = "D", "삭제", "조회")))
                Msg($"{user.Name}님은 `{what}`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MsgIcon.Information, "")
            End If
            Return ok
        End Function

        Private Function Select_(kind As String) As String
            Select Case UCase(Left(kind, 1))
                Case "I" : Return "ua_insert"
                Case "D" : Return "ua_delete"
                Case "P" : Return "ua_print"
                Case Else : Return "ua_select"
            End Select
        End Function

        ' ---- sign-in stand-in: the user's row from member (False when absent or retired); the launcher calls this ----
        Public Function SignIn(userId As String, ByRef user As userRecord) As Boolean
            user = New userRecord
            Dim dt = My_SELECT(myCon, "SELECT user_id, user_name, user_bu, user_sebu, user_part, user_jinchal, user_saup, user_jungji FROM member WHERE user_id = @userId", WSREC.DBDir, New With {.userId = userId & ""})
            If dt.Rows.Count = 0 Then Return False
            Dim r = dt.Rows(0)
            Dim jungji = r("user_jungji").ToString().Trim()
            If jungji <> "" AndAlso jungji <= Now.ToString("yyyyMMdd") Then Return False
            user = New userRecord With {.ID = r("user_id").ToString(), .Name = r("user_name").ToString(), .Bu = r("user_bu").ToString(),
                .SeBu = r("user_sebu").ToString(), .Part = r("user_part").ToString(), .Jinchal = r("user_jinchal").ToString(), .Saup = r("user_saup").ToString()}
            ' Until a screen's own rights are read (authReadFromID), the user holds each right granted on any screen.
            Dim ua = My_SELECT(myCon, "SELECT MAX(ua_select), MAX(ua_insert), MAX(ua_delete), MAX(ua_print) FROM userauth WHERE ua_id = @userId", WSREC.DBDir, New With {.userId = userId & ""})
            If ua.Rows.Count > 0 Then
                user.aSelect = ua.Rows(0)(0).ToString() : user.aInsert = ua.Rows(0)(1).ToString()
                user.aDelete = ua.Rows(0)(2).ToString() : user.aPrint = ua.Rows(0)(3).ToString()
            End If
            SignedUser = user
            certR.certYes = True
            certR.certID = user.ID
            certR.certDN = "cn=" & user.Name
            USERNAME = user.Name
            Return True
        End Function

        ' The certificate login: answers for the signed-in user.
        Public Function EMRCertLogin(Optional force As Boolean = False, Optional quiet As Boolean = True) As Boolean
            Return Not String.IsNullOrEmpty(SignedUser.ID)
        End Function

        ' Signs a document for the user: records the signature in emrsignYYYY and returns its id in signAuto.
        Public Function EMRSignRequest(user As userRecord, ByRef signFile As String, docName As String, ymd As String, jinchal As String, ByRef signAuto As String, ByRef docSignAuto As String) As Boolean
            If String.IsNullOrEmpty(user.ID) OrElse user.ID <> SignedUser.ID Then Return False
            Dim tbl = "emrsign" & Left(Mtrim(ymd), 4)
            TableCreate(myCon, "emrsign", WSREC.DBDir, tbl)
            Dim id As Long
            My_EXECUTE(myCon, $"INSERT INTO {tbl} (es_user, es_username, es_doc, es_ymd, es_jinchal, es_indate) VALUES (@id, @name, @doc, @ymd, @jinchal, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir, id,
                       New With {.id = user.ID, .name = user.Name & "", .doc = docName & "", .ymd = ymd & "", .jinchal = jinchal & ""})
            If id = 0 Then Return False
            signAuto = id.ToString()
            docSignAuto = id.ToString()
            signFile = ""
            Return True
        End Function
    End Module
End Namespace
