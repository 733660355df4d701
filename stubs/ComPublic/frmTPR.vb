' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' screens over the patient's clinical observation row of the day (table nstpr, one row per
' chart and day): frmTPR (vitals and I/O per slot) and frmInsulinData (glucose and insulin).
Namespace ComPublic
    Public Class DayRowScreen
        Inherits RecordScreen

        Protected ReadOnly Items As New List(Of Object())   ' {column base, label, slots}
        Protected ReadOnly Sheet As New DataGridView With {.AllowUserToAddRows = False, .RowHeadersVisible = False}
        Private rowAuto As Long

        Protected Sub SetItems(ParamArray items As Object())
            Sheet.Columns.Add("item", "항목")
            Sheet.Columns(0).ReadOnly = True
            For i = 1 To 4 : Sheet.Columns.Add("s" & i, i.ToString()) : Next
            For i = 0 To items.Length - 3 Step 3
                Me.Items.Add({items(i), items(i + 1), items(i + 2)})
                Dim r = Sheet.Rows(Sheet.Rows.Add(items(i + 1)))
                For s = CInt(items(i + 2)) + 1 To 4
                    r.Cells(s).ReadOnly = True : r.Cells(s).Style.BackColor = Color.WhiteSmoke
                Next
            Next
            AddHandler Sheet.CellValueChanged, Sub(s, e) EditExists = True
            Body(Sheet)
        End Sub

        Private Iterator Function Slots() As IEnumerable(Of Tuple(Of Integer, Integer, String))
            For r = 0 To Items.Count - 1
                For s = 1 To CInt(Items(r)(2))
                    Yield Tuple.Create(r, s, CStr("ntpr_" & Items(r)(0) & s))
                Next
            Next
        End Function

        Protected Overrides Sub DoLoad(p As PatientCtx, fromYmd As String, toYmd As String)
            rowAuto = 0
            For Each t In Slots() : Sheet.Rows(t.Item1).Cells(t.Item2).Value = "" : Next
            If p.Chart <> "" Then
                Dim dt = Sel("SELECT * FROM nstpr WHERE ntpr_chart = @Chart AND ntpr_ymd = @toYmd ORDER BY ntpr_auto LIMIT 1", param:=New With {p.Chart, .toYmd = toYmd & ""})
                If dt.Rows.Count > 0 Then
                    rowAuto = CLng(dt.Rows(0)("ntpr_auto"))
                    For Each t In Slots() : Sheet.Rows(t.Item1).Cells(t.Item2).Value = dt.Rows(0)(t.Item3) & "" : Next
                End If
            End If
            EditExists = False
        End Sub

        Protected Overrides Function DoSave() As Boolean
            Sheet.EndEdit()
            Dim p = Patient, vals As New Dictionary(Of String, String)
            For Each t In Slots() : vals(Mid(t.Item3, 6)) = Trim(Sheet.Rows(t.Item1).Cells(t.Item2).Value & "") : Next
            vals("username") = p.UserID
            rowAuto = frmVital.NstprWrite(p.Chart, p.Ymd, vals, New Dictionary(Of String, String) From {
                {"ibymd", p.Ibymd}, {"saup", p.Saup}, {"yuhyung", p.Yuhyung}, {"jinchal", p.Jinchal}, {"bscode", p.bsCode},
                {"suname", p.Suname}, {"nai", p.Nai}, {"sex", p.Sex}})
            Return True
        End Function

        Protected Overrides Sub DoDelete()
            If rowAuto > 0 Then Exec("DELETE FROM nstpr WHERE ntpr_auto = @rowAuto", param:=New With {rowAuto})
        End Sub

        Public Overrides Sub mPrint()
            GridPrint.Print(ScreenTitle, Patient.Title, Sheet)
        End Sub
    End Class

    Public Class frmTPR
        Inherits DayRowScreen

        Public Sub New()
            ScreenTitle = "임상관찰"
            SetItems("vstime", "측정시간", 4, "temperature", "체온", 4, "pulse", "맥박", 4, "respire", "호흡", 4,
                     "bphigh", "수축기혈압", 4, "bplow", "이완기혈압", 4, "oral", "경구섭취(D/E/N)", 3,
                     "parenteral", "비경구(D/E/N)", 3, "urine", "소변(D/E/N)", 3, "stool", "대변(D/E/N)", 3,
                     "drainage", "배액(D/E/N)", 3, "nursesign", "간호사(D/E/N)", 3)
        End Sub
    End Class

    Public Class frmInsulinData
        Inherits DayRowScreen

        Public Sub New(Optional hanbang As Boolean = False)
            ScreenTitle = "인슐린"
            SetItems("glucosetime", "혈당 측정시간", 4, "glucose", "혈당", 4, "insulintime", "인슐린 투여시간", 4, "insulin", "인슐린", 4)
        End Sub

        Public ReadOnly Property pnlTop As Panel
            Get
                Return Panel1
            End Get
        End Property

        Public Sub FirstSetting(usr As cspVarSetup.clsVarSetup.userRecord, Saup As String, Chart As String, Ymd As String,
                                Suname As String, Yuhyung As String, Jinchal As String, Ibymd As String, bsCode As String,
                                Nai As String, Sex As String, EMRSIGN As Integer, EMRSignAuto As String, EMRSignFile As String)
            SetPatient(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, Nai, Sex)
        End Sub

        Public Sub ListLoad()
            mSearch()
        End Sub
    End Class
End Namespace
