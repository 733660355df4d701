' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the vital-sign screen (table vs) and its shared helpers VsTableInsert / nstprAddFromVs.
Imports cspModCommon.modCommon

Namespace ComPublic
    Public Class frmVital
        Inherits RecordScreen

        Public Structure vitalSignRecord
            Public Auto As Long
            Public Saup, Chart, Ibymd, FIbymd, Ymd, Time, Teymd, Yuhyung, bsCode, Jinchal, Suname, Jumin As String
            Public Nurse, Weymd, Hulap1, Hulap2, Maekbak, Cheon, Hohup, Weight, Height, Bmi As String
            Public inTake, Urine, Stools, Fluids, Blood, Aspiration, Drainage, Vomitus, USERNAME, Glucose, SPO2 As String
            Public Etc1, Etc2, Etc3, Etc4, Etc5, Etc6, Etc7, Etc8, Etc9, Etc10, Dc, Shift As String
            Public inDate, Update, dcDate, upUser, dcUser, inSign, upSign, dcSign, inCert, upCert, dcCert As String
            Public Sex, Nai As String
        End Structure

        Public Sub New()
            ScreenTitle = "Vital Sign"
            UseGrid("vs", "vs", "time", "시간", "hulap2", "SBP", "hulap1", "DBP", "maekbak", "맥박", "cheon", "체온",
                    "hohup", "호흡", "spo2", "SpO2", "glucose", "혈당", "weight", "체중", "height", "신장", "bmi", "BMI", "nurse", "간호사")
        End Sub

        Public Sub Environment_Setting(usr As cspVarSetup.clsVarSetup.userRecord, EMRSIGN As Integer, EMRSignAuto As String,
                                       Saup As String, Ymd As String, Chart As String, Suname As String, Yuhyung As String,
                                       Jinchal As String, Ibymd As String, bsCode As String, Nai As String, Sex As String, PGNAME As String)
            SetPatient(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, Nai, Sex)
        End Sub

        Public Overloads Sub mSearch(Optional reload As Boolean = True)
            MyBase.mSearch()
        End Sub

        Public Overloads Function mSave(Optional ask As Boolean = False) As Boolean
            Return MyBase.mSave()
        End Function

        Protected Overrides Function DoSave() As Boolean
            For Each row As DataGridViewRow In Rec.Grid.Rows
                If row.IsNewRow Then Continue For
                Dim w = Val(row.Cells("weight").Value & ""), h = Val(row.Cells("height").Value & "")
                If Trim(row.Cells("bmi").Value & "") = "" AndAlso w > 0 AndAlso h > 0 Then
                    row.Cells("bmi").Value = Format(w / (h / 100) ^ 2, "0.0")
                End If
            Next
            MyBase.DoSave()
            Dim vsR As New vitalSignRecord With {.Saup = Patient.Saup, .Chart = Patient.Chart, .Ymd = Patient.Ymd,
                .FIbymd = Patient.Ibymd, .Yuhyung = Patient.Yuhyung, .Jinchal = Patient.Jinchal, .bsCode = Patient.bsCode,
                .Suname = Patient.Suname, .Nai = Patient.Nai, .Sex = Patient.Sex}
            nstprAddFromVs(vsR, Patient.UserID)
            Return True
        End Function

        Private Shared ReadOnly VsCols As String() = {"saup", "chart", "ibymd", "ymd", "time", "teymd", "yuhyung", "bscode", "jinchal",
            "suname", "nurse", "weymd", "hulap1", "hulap2", "maekbak", "cheon", "hohup", "weight", "height", "bmi", "intake", "urine",
            "stools", "fluids", "blood", "aspiration", "drainage", "vomitus", "username", "glucose", "spo2", "etc1", "etc2", "etc3",
            "etc4", "etc5", "etc6", "etc7", "etc8", "etc9", "etc10", "dc", "indate", "update", "dcdate", "upuser", "dcuser",
            "insign", "upsign", "dcsign", "incert", "upcert", "dccert", "shift"}

        ' Writes the record into vs (a new row when Auto is 0, else over that row); returns its vs_auto.
        Public Shared Function VsTableInsert(vsR As vitalSignRecord, EMRSignAuto As String) As Long
            With vsR
                Dim v As String() = {.Saup, .Chart, If(.FIbymd & "" <> "", .FIbymd, .Ibymd), .Ymd, .Time, .Teymd, .Yuhyung, .bsCode, .Jinchal,
                    .Suname, .Nurse, .Weymd, .Hulap1, .Hulap2, .Maekbak, .Cheon, .Hohup, .Weight, .Height, .Bmi, .inTake, .Urine,
                    .Stools, .Fluids, .Blood, .Aspiration, .Drainage, .Vomitus, .USERNAME, .Glucose, .SPO2, .Etc1, .Etc2, .Etc3,
                    .Etc4, .Etc5, .Etc6, .Etc7, .Etc8, .Etc9, .Etc10, If(.Dc & "" = "", "0", .Dc),
                    If(.inDate & "" = "", Now.ToString("yyyyMMddHHmmss"), .inDate), .Update, .dcDate, .upUser, .dcUser,
                    If(.Auto = 0, EMRSignAuto, .inSign), If(.Auto = 0, .upSign, EMRSignAuto), .dcSign, .inCert, .upCert, .dcCert, .Shift}
                ' One parameter per column, named as the column without its prefix (@saup, @chart, …).
                Dim prm As New Dictionary(Of String, Object)
                For i = 0 To VsCols.Length - 1 : prm(VsCols(i)) = v(i) & "" : Next
                If .Auto > 0 Then
                    prm("rowAuto") = .Auto
                    DpExecute(myCon, $"UPDATE vs SET {String.Join(", ", VsCols.Select(Function(c) $"vs_{c} = @{c}"))} WHERE vs_auto = @rowAuto", prm)
                    Return .Auto
                End If
                Return DpQueryFirst(Of Long)(myCon, $"INSERT INTO vs (vs_{String.Join(", vs_", VsCols)}) VALUES (@{String.Join(", @", VsCols)}); SELECT LAST_INSERT_ID()", prm)
            End With
        End Function

        ' Copies the day's first four vital and glucose readings from vs into the clinical
        ' observation row (nstpr) of that patient and day.
        Public Shared Sub nstprAddFromVs(ovsR As vitalSignRecord, USERNAME As String)
            Dim dt = Sel("SELECT * FROM vs WHERE vs_chart = @Chart AND vs_ymd = @Ymd AND vs_dc <> '1' ORDER BY vs_time, vs_auto",
                         param:=New With {.Chart = ovsR.Chart & "", .Ymd = ovsR.Ymd & ""})
            Dim vals As New Dictionary(Of String, String)
            Dim nv = 0, ng = 0
            For Each r As DataRow In dt.Rows
                Dim g = Function(c As String) Trim(r("vs_" & c) & "")
                If nv < 4 AndAlso (g("hulap1") & g("hulap2") & g("cheon") & g("maekbak") & g("hohup")) <> "" Then
                    nv += 1
                    vals("vstime" & nv) = g("time") : vals("temperature" & nv) = g("cheon") : vals("pulse" & nv) = g("maekbak")
                    vals("respire" & nv) = g("hohup") : vals("bplow" & nv) = g("hulap1") : vals("bphigh" & nv) = g("hulap2")
                End If
                If ng < 4 AndAlso g("glucose") <> "" Then
                    ng += 1
                    vals("glucose" & ng) = g("glucose") : vals("glucosetime" & ng) = g("time")
                End If
            Next
            For i = 1 To 4
                For Each c In {"vstime", "temperature", "pulse", "respire", "bplow", "bphigh", "glucose", "glucosetime"}
                    If Not vals.ContainsKey(c & i) Then vals(c & i) = ""
                Next
            Next
            vals("username") = USERNAME & ""
            NstprWrite(ovsR.Chart, ovsR.Ymd, vals, New Dictionary(Of String, String) From {
                {"ibymd", If(ovsR.FIbymd & "" <> "", ovsR.FIbymd, ovsR.Ibymd)}, {"saup", ovsR.Saup}, {"yuhyung", ovsR.Yuhyung},
                {"jinchal", ovsR.Jinchal}, {"bscode", ovsR.bsCode}, {"suname", ovsR.Suname}, {"nai", ovsR.Nai}, {"sex", ovsR.Sex}})
        End Sub

        ' Updates the nstpr row of chart/ymd with vals, or inserts it with vals and the patient columns.
        Friend Shared Function NstprWrite(chart As String, ymd As String, vals As Dictionary(Of String, String),
                                          patientCols As Dictionary(Of String, String)) As Long
            Dim dt = Sel("SELECT ntpr_auto FROM nstpr WHERE ntpr_chart = @chart AND ntpr_ymd = @ymd ORDER BY ntpr_auto LIMIT 1",
                         param:=New With {.chart = chart & "", .ymd = ymd & ""})
            ' One parameter per column, named as the column without its prefix (@vstime1, …).
            If dt.Rows.Count > 0 Then
                Dim auto = CLng(dt.Rows(0)(0))
                Dim prm = vals.ToDictionary(Function(kv) kv.Key, Function(kv) CObj(kv.Value & ""))
                prm("rowAuto") = auto
                DpExecute(myCon, $"UPDATE nstpr SET {String.Join(", ", vals.Keys.Select(Function(k) $"ntpr_{k} = @{k}"))} WHERE ntpr_auto = @rowAuto", prm)
                Return auto
            End If
            Dim all As New Dictionary(Of String, String)(vals)
            all("chart") = chart : all("ymd") = ymd
            For Each kv In patientCols : all(kv.Key) = kv.Value & "" : Next
            Return DpQueryFirst(Of Long)(myCon, $"INSERT INTO nstpr (ntpr_{String.Join(", ntpr_", all.Keys)}) VALUES (@{String.Join(", @", all.Keys)}); SELECT LAST_INSERT_ID()",
                                         all.ToDictionary(Function(kv) kv.Key, Function(kv) CObj(kv.Value & "")))
        End Function
    End Class
End Namespace
