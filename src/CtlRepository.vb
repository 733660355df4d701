Imports cspModCommon
Imports cspModels.Cs2002

Public Class CtlRepository
    Implements Ictl

    ''' <summary>
    ''' Returns True only when the first it row has a non-empty it_teymd. With no row, TeYmd is
    ''' cleared; with an empty it_teymd, TeYmd keeps its incoming value.
    ''' </summary>
    Private Function TeBoolChk(Chart As String, ibYmd As String, ByRef TeYmd As String, Optional Ymd As String = "") As Boolean Implements Ictl.TeBoolChk

        Dim SQL As String = $" SELECT it_teymd FROM it WHERE it_chart = '{EscapeSqlText(Chart)}' AND it_ibymd = '{EscapeSqlText(ibYmd)}'"
        ' The Ymd limits apply only when a Ymd is given.
        If Ymd <> "" Then SQL += $" And it_teymd < '{EscapeSqlText(Ymd)}' and it_etc11 <> '1' "

        Dim WSREC_DB1Lock = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' Rows.Count is used as a Boolean, so any nonzero count is True.
        If WSREC_DB1Lock.Rows.Count Then
            If WSREC_DB1Lock.Rows(0)("it_teymd") <> "" Then
                Dim wsRec_db1_Teymd As String = Trim(WSREC_DB1Lock.Rows(0)("it_teymd") & "")
                TeYmd = wsRec_db1_Teymd
                Return True
            Else
                Return False
            End If
        Else
            TeYmd = ""
            Return False
        End If
    End Function

    Public Function TongList(Symd As String, Eymd As String) As List(Of ctlModel) Implements Ictl.TongList
        Dim retV As New List(Of ctlModel)

        ' An empty ctl_removeymd counts as still in place up to today, and no catheter outlasts
        ' the discharge. Days is the inclusive overlap of [insert, remove] with [Symd, Eymd];
        ' Totaldays the same overlap of the admission [ibymd, teymd or today].
        Dim S As String = $"DATE('{EscapeSqlText(Symd)}')", E As String = $"DATE('{EscapeSqlText(Eymd)}')"
        Dim Sql As String = $" {vbCrLf}WITH date_ranges AS (
    SELECT
        ctl_chart, ctl_suname, ctl_bsCode, ctl_Ibymd, ctl_gender, ctl_age, ctl_insertymd, ctl_removeymd,
        DATE(STR_TO_DATE(ctl_insertymd, '%Y%m%d')) AS ins,
        DATE(STR_TO_DATE(COALESCE(NULLIF(ctl_removeymd, ''), DATE_FORMAT(CURDATE(), '%Y%m%d')), '%Y%m%d')) AS rem,
        DATE(STR_TO_DATE(COALESCE(NULLIF(ctl_ibymd, ''), ctl_insertymd), '%Y%m%d')) AS ib,
        DATE(STR_TO_DATE(COALESCE(NULLIF(it_teymd, ''), DATE_FORMAT(CURDATE(), '%Y%m%d')), '%Y%m%d')) AS te
    FROM
        catheterlist LEFT JOIN it ON it_chart = ctl_chart AND it_ibymd = ctl_ibymd
    WHERE
        ctl_dc <> '1'
)
SELECT
    ctl_chart, ctl_suname, ctl_bsCode, ctl_Ibymd, ctl_gender, ctl_age, ctl_insertymd, ctl_removeymd,
    GREATEST(DATEDIFF(LEAST(rem, te, {E}), GREATEST(ins, {S})) + 1, 0) AS days,
    GREATEST(DATEDIFF(LEAST(te, {E}), GREATEST(ib, {S})) + 1, 0) AS Totaldays
FROM
    date_ranges
WHERE
    rem >= {S} AND ins <= {E}
ORDER BY
    ctl_chart, ins; "

        Dim SelectLock = My_SELECT(myCon, Sql, WSREC.DBDir)

        ' Returns Nothing, not an empty list, when no catheter period overlaps the range.
        If SelectLock.Rows.Count Then
            For Each reader As DataRow In SelectLock.Rows
                Dim catmodel = New ctlModel(reader, Eymd)
                ' TeYmd is filled by reference on each model, one query per row.
                TeBoolChk(catmodel.Chart, catmodel.IbYmd, catmodel.TeYmd)
                retV.Add(catmodel)
            Next

            Return retV
        Else
            Return Nothing
        End If

    End Function
End Class
