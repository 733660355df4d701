' Lists catheter periods that overlap a date window and attaches a te date to each. TongList uses
' one SQL statement to compute the clipped days of each period and the total per chart. It then
' builds a ctlModel per row and calls TeBoolChk, which writes it_teymd back through its ByRef
' argument.
Imports cspModCommon
Imports cspModels.Cs2002

Public Class CtlRepository
    Implements Ictl

    ''' <summary>
    ''' Returns True and sets TeYmd only when the first returned it row has a non-empty it_teymd. No
    ''' row clears TeYmd, while an empty value leaves TeYmd as it was. A non-empty Ymd adds the
    ''' it_teymd &lt; Ymd and it_etc11 &lt;&gt; '1' conditions.
    ''' </summary>
    Private Function TeBoolChk(Chart As String, ibYmd As String, ByRef TeYmd As String, Optional Ymd As String = "") As Boolean Implements Ictl.TeBoolChk

        Dim SQL As String = $" SELECT it_teymd FROM it WHERE it_chart = '{EscapeSqlText(Chart)}' AND it_fymd = '{EscapeSqlText(ibYmd)}'"
        If Ymd <> "" Then SQL += $" And it_teymd < '{EscapeSqlText(Ymd)}' and it_etc11 <> '1' "

        Dim WSREC_DB1Lock = My_SELECT(myCon, SQL, WSREC.DBDir)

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

        ' An empty ctl_removeymd counts as today, so open periods run to the current date. Each
        ' period is clipped to the window and counted inclusively: a catheter present from the
        ' window's third day through its seventh gives a DATEDIFF of 4, plus 1, which makes 5
        ' days.
        Dim Sql As String = $" {vbCrLf}WITH date_ranges AS (
    SELECT 
        ctl_chart,  ctl_suname, ctl_bsCode, ctl_Ibymd, ctl_gender, ctl_age,
        DATE(STR_TO_DATE(ctl_insertymd, '%Y%m%d')) AS ctl_insertymd,
        DATE(STR_TO_DATE(COALESCE(NULLIF(ctl_removeymd, ''), DATE_FORMAT(CURDATE(), '%Y%m%d')), '%Y%m%d')) AS ctl_removeymd
    FROM 
        catheterlist
    WHERE 
        ctl_dc <> '1'
),
overlapping_periods AS (
    SELECT
        ctl_chart, ctl_suname, ctl_bsCode, ctl_Ibymd, ctl_gender, ctl_age,
        ctl_insertymd,
        ctl_removeymd,
        GREATEST(ctl_insertymd, '{EscapeSqlText(Symd)}') AS period_start,
        LEAST(ctl_removeymd, '{EscapeSqlText(Eymd)}') AS period_end,
        CASE
            WHEN LEAST(ctl_removeymd, '{EscapeSqlText(Eymd)}') >= GREATEST(ctl_insertymd, '{EscapeSqlText(Symd)}') THEN
                DATEDIFF(LEAST(ctl_removeymd, '{EscapeSqlText(Eymd)}'), GREATEST(ctl_insertymd, '{EscapeSqlText(Symd)}')) + 1
            ELSE
                0
        END AS days
    FROM 
        date_ranges
    WHERE 
        ctl_removeymd >= '{EscapeSqlText(Symd)}' AND ctl_insertymd <= '{EscapeSqlText(Eymd)}'
),
total_days AS (
    SELECT
        ctl_chart, ctl_suname, ctl_bsCode, ctl_Ibymd, ctl_gender, ctl_age,
        SUM(days) AS Totaldays
    FROM 
        overlapping_periods
    GROUP BY
        ctl_chart
)
SELECT
    o.ctl_chart,
    o.ctl_suname, 
    o.ctl_bsCode, 
    o.ctl_Ibymd, 
    o.ctl_gender, 
    o.ctl_age,
    o.ctl_insertymd,
    o.ctl_removeymd,
    o.days,
    t.Totaldays
FROM
    overlapping_periods o
JOIN
    total_days t ON o.ctl_chart = t.ctl_chart
ORDER BY
    o.ctl_chart, o.ctl_insertymd; "

        Dim SelectLock = My_SELECT(myCon, Sql, WSREC.DBDir)

        If SelectLock.Rows.Count Then
            For Each reader As DataRow In SelectLock.Rows
                ' Eymd also goes to the model. TeBoolChk is called without Ymd, so no extra filter
                ' applies, and it fills catmodel.TeYmd in place.
                Dim catmodel = New ctlModel(reader, Eymd)
                TeBoolChk(catmodel.Chart, catmodel.IbYmd, catmodel.TeYmd)
                retV.Add(catmodel)
            Next

            Return retV
        Else
            ' When no period overlaps the window, the result is Nothing rather than an empty list,
            ' so callers have to check for it.
            Return Nothing
        End If

    End Function
End Class
