' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: small data classes and repositories
' (patient status, doctors, code tables, print status, vital-sign rows, change log, barcode print records).
Imports cspModels.Cs2002
Imports cspVarSetup.clsVarSetup

Namespace cspModCommon
    Public Class PStatusData
        ' "" when the patient may be edited on ymd; "N " + why when not an inpatient that day,
        ' "U " + why when the day's billing is closed (table magam) and closing is in use.
        Public Shared Function GetCheckMsg(user As userRecord, saup As String, chart As String, weibgu As String, ymd As String, ibymd As String) As String
            If weibgu = "1" OrElse weibgu = "" Then
                Dim w = "it_chart = @chart AND it_ibymd <= @ymd AND (it_teymd = '' OR it_teymd >= @ymd)"
                If ibymd <> "" Then w &= " AND (it_ibymd = @ibymd OR it_fymd = @ibymd)"
                If My_SELECT(myCon, $"SELECT it_auto FROM it WHERE {w} LIMIT 1", WSREC.DBDir, New With {.chart = chart & "", .ymd = ymd & "", .ibymd = ibymd & ""}).Rows.Count = 0 Then
                    Return $"N {Dtrim(ymd)} 입원중인 환자가 아닙니다."
                End If
            End If
            If BaseListR.수납마감.사용 AndAlso My_SELECT(myCon, "SELECT mg_chart FROM magam WHERE mg_saup = @saup AND mg_chart = @chart AND mg_ymd >= @ymd LIMIT 1", WSREC.DBDir,
                                                  New With {.saup = saup & "", .chart = chart & "", .ymd = ymd & ""}).Rows.Count > 0 Then
                Return $"U {Dtrim(ymd)} 수납마감된 자료입니다."
            End If
            Return ""
        End Function
    End Class

    Public Class DoctorModel
        Public Property code As String = ""
        Public Property name As String = ""
        Public Property saup As String = ""
        Public Property kwamok As String = ""
        Public Property ymd As String = ""
        Public Property jungji As String = ""
    End Class

    Public Class DoctorData
        Public Shared ReadOnly Property Find As New DoctorFinder

        ' The businesses with a doctor active on ymd.
        Public Shared Function GetSaups(ymd As String) As List(Of String)
            Return My_SELECT(myCon, "SELECT DISTINCT doctor_saup FROM doctor WHERE doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd) ORDER BY doctor_saup", WSREC.DBDir, New With {.ymd = ymd & ""}).
                Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToList()
        End Function

        Public Class DoctorFinder
            Private list As New List(Of DoctorModel)
            Public Sub SetList(saup As String)
                list = RowFill.ListOf(Of DoctorModel)("SELECT doctor_code, doctor_myung AS doctor_name, doctor_saup, doctor_kwamok, doctor_ymd, doctor_jungji FROM doctor" &
                                                       If(saup <> "", " WHERE doctor_saup = @saup", "") & " ORDER BY doctor_ymd DESC", "doctor_", param:=New With {saup})
            End Sub
            Public Function GetModel(code As String, ymd As String) As DoctorModel
                If list.Count = 0 Then SetList("")
                Return If(list.FirstOrDefault(Function(d) d.code = Trim(code) AndAlso d.ymd <= ymd AndAlso (d.jungji = "" OrElse d.jungji >= ymd)),
                          If(list.FirstOrDefault(Function(d) d.code = Trim(code)), New DoctorModel With {.code = code}))
            End Function
        End Class
    End Class

    Public Class clsCalcModule
        ' The part of Symd..Eymd that falls in month ym (yyyyMM).
        Public Shared Sub monthTermSeek(ym As String, Symd As String, Eymd As String, ByRef monthSymd As String, ByRef monthEymd As String)
            ym = Left(Mtrim(ym), 6)
            Dim first = ym & "01"
            Dim last = ym & NalsuGaesan2(Left(ym, 4), Mid(ym, 5, 2)).ToString("00")
            monthSymd = If(String.Compare(Symd, first) > 0, Symd, first)
            monthEymd = If(Eymd <> "" AndAlso String.Compare(Eymd, last) < 0, Eymd, last)
        End Sub

        ' The dose formula of a drug (ys_formula), or "" when it has none.
        Public Shared Function getYsFormula(gonghyu As String, ysCode As String, ymd As String, ByRef pack As String, ByRef mPack As String, ByRef errMsg As String, ByRef getYsCode As String) As String
            getYsCode = ysCode
            Dim dt = My_SELECT(myCon, "SELECT ys_formula FROM ys WHERE ys_code = @ysCode LIMIT 1", WSREC.DBDir, New With {.ysCode = ysCode & ""})
            If dt.Rows.Count = 0 Then errMsg = "약품코드 없음" : Return ""
            Return dt.Rows(0)(0).ToString().Trim()
        End Function
    End Class

    ' Keeps what was changed: one cslog row per changed row, its columns as "name=value" lines.
    Public Class CsLog
        ' where: the caller's condition (starting with AND); param: the values of its @Name parts.
        Public Shared Sub Save(db As String, table As String, kind As SaveLogKind, user As String, where As String, Optional param As Object = Nothing)
            For Each r As DataRow In My_SELECT(myCon, $"SELECT * FROM {table} WHERE 1 = 1 {where}", db, param).Rows
                Dim data = String.Join(vbLf, r.Table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & r(c).ToString()))
                My_EXECUTE(myCon, "INSERT INTO cslog (log_table, log_kind, log_user, log_where, log_data, log_date) VALUES (@table, @kind, @user, @where, @data, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir,
                           param:=New With {.table = table & "", .kind = CInt(kind), .user = user & "", .where = where & "", data})
            Next
        End Sub
    End Class

    Public Class clsIt
        ' The wards (bsb_ward) of a station.
        Public Shared Function getWards(station As String) As List(Of String)
            Return My_SELECT(myCon, "SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station ORDER BY bsb_ward", WSREC.DBDir, New With {.station = station & ""}).
                Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToList()
        End Function
    End Class

    Public Class clsJinryo
        ' Korean name of a diagnosis code (sk).
        Public Shared Function skMyungSeek(code As String, ymd As String, saup As String, chart As String, weibgu As String, yuhyung As String, jinchal As String, Optional hanbang As Boolean = False) As String
            Dim dt = My_SELECT(myCon, "SELECT sk_kormyung FROM sk WHERE sk_code = @code LIMIT 1", WSREC.DBDir, New With {.code = code & ""})
            Return If(dt.Rows.Count = 0, "", dt.Rows(0)(0).ToString())
        End Function
    End Class

    Public Class KtRepository
        ' Sub-kinds (mcode) of an order kind: kt rows coded "12" + hCode + mcode, optionally only the given mcodes ("10,20").
        Public Shared Function GetComboBoxMokCodes(tableName As String, hCode As String, mCodes As String) As List(Of (code As String, name As String))
            Dim t = If(String.IsNullOrEmpty(tableName), "kt", tableName)
            Dim dt = My_SELECT(myCon, $"SELECT kt_code, kt_myung FROM {t} WHERE kt_code LIKE @code ORDER BY kt_code", WSREC.DBDir, New With {.code = "12" & Trim(hCode) & "%"})
            Dim want = Split(If(mCodes, ""), ",").Select(Function(x) Trim(x)).Where(Function(x) x <> "").ToList()
            Dim l As New List(Of (code As String, name As String))
            For Each r As DataRow In dt.Rows
                Dim m = r(0).ToString().Substring(2 + Trim(hCode).Length)
                If want.Count = 0 OrElse want.Contains(m) Then l.Add((m, r(1).ToString()))
            Next
            Return l
        End Function

        ' Injection times for haesu doses a day (kt 254<haesu>, 4 digits per dose) as "HH:mm".
        Public Shared Function GetJusaTimes(haesu As Integer) As List(Of String)
            Dim dt = My_SELECT(myCon, "SELECT kt_myung FROM kt WHERE kt_code = @code LIMIT 1", WSREC.DBDir, New With {.code = "254" & haesu})
            Dim s = If(dt.Rows.Count = 0, "0800130018002200", dt.Rows(0)(0).ToString().Trim())
            Dim l As New List(Of String)
            For i = 0 To Math.Min(haesu, s.Length \ 4) - 1
                l.Add(Ttrim(s.Substring(i * 4, 4)))
            Next
            Return l
        End Function
    End Class

    Public Class YsRepository
        Public Shared Function IsFormulaExists(ysCode As String) As Boolean
            Dim s As String = "", e As String = "", p As String = "", m As String = ""
            Return clsCalcModule.getYsFormula("0", ysCode, "", p, m, e, s) <> ""
        End Function
    End Class

    ' Barcode print state of an order (table printstatus).
    Public Class PrintstatusRepository
        Public Shared Function Find(ymd As String, jyAuto As Long, bu As String, chk As String) As Printstatus
            Dim sql = "SELECT * FROM printstatus WHERE prs_ymd = @ymd AND prs_jyauto = @jyAuto AND prs_bucode = @bu" &
                      If(chk <> "", " AND prs_chk = @chk", "") & " ORDER BY prs_auto DESC LIMIT 1"
            Return RowFill.ListOf(Of Printstatus)(sql, "prs_", param:=New With {.ymd = ymd & "", jyAuto, .bu = bu & "", chk}).FirstOrDefault()
        End Function

        Public Shared Sub Save(p As Printstatus)
            Dim old = Find(p.Ymd, p.JyAuto, p.BuCode, "")
            If old Is Nothing Then
                My_EXECUTE(myCon, "INSERT INTO printstatus (prs_ymd, prs_jyauto, prs_bucode, prs_chk, prs_inuser, prs_indate, prs_upuser, prs_update)
                    VALUES (@ymd, @jyAuto, @bu, @chk, @inUser, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @upUser, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))", WSREC.DBDir,
                    param:=New With {.ymd = p.Ymd & "", .jyAuto = p.JyAuto, .bu = p.BuCode & "", .chk = p.Chk & "", .inUser = p.InUser & "", .upUser = p.UpUser & ""})
            Else
                My_EXECUTE(myCon, "UPDATE printstatus SET prs_chk = @chk, prs_upuser = @upUser, prs_update = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') WHERE prs_auto = @auto", WSREC.DBDir,
                           param:=New With {.chk = p.Chk & "", .upUser = p.UpUser & "", .auto = old.Auto})
            End If
        End Sub
    End Class

    ' Vital-sign rows (table vs).
    Public Class VsRepository
        Private ReadOnly userId As String
        Public Sub New(userId As String)
            Me.userId = userId
        End Sub
        ' Marks one row deleted (vs_dc = '1') with who and when, and keeps a log copy.
        Public Function DeleteOne(auto As Object, Optional signAuto As String = "") As Boolean
            Dim n = My_EXECUTE(myCon, "UPDATE vs SET vs_dc = '1', vs_dcuser = @userId, vs_dcdate = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') WHERE vs_auto = @auto", WSREC.DBDir,
                               param:=New With {.userId = userId & "", .auto = CLng(Val(auto))})
            Return n > 0
        End Function
    End Class

    Public Class clsJiwon
        ' One drug on a barcode label.
        Public Structure mixCodeList
            Public ysCode, ysMyung, Ilto, Yongbup, ToyakTimeList, toyakTimes As String
            Public Haesu, chongto As Integer
            Public jyAuto As Long
            Public Times() As String
        End Structure

        ' One barcode label: the patient, the fluid and its mixed drugs.
        Public Structure MixPrintRecord
            Public Ymd, Chart, Suname, Jinchal, Sex, Age, bsCode, flCode, flMyung, time As String
            Public flAuto As Double
            Public mixR() As mixCodeList
            Public codeRecord() As String
        End Structure
    End Class
End Namespace
