' Replacement for the maker's library cspModComRecord (modDataSeek), written from its callers in lannoLia:
' the acting code-list record and the md/ji key look-ups, run through cspModCommon's query helpers.
Imports cspModCommon
Imports cspModCommon.modCommon

Namespace cspModComRecord
    Public Module modDataSeek
        ''' <summary>One order line of an acting list, with its six dose slots (tsR(1..6)).</summary>
        Public Structure CodeListRecord
            Public tsR() As TimeStampRecord
            Public jyAuto As Long
            Public Ymd As String
            Public Nurse As String
            Public ysCode As String
            Public ysMyung As String
            Public Gu As String
            Public Ilto As Double
            Public Haesu As Integer
            Public brCode As String
            Public Yongbup As String
            Public Chamgo As String
            Public hCode As String
            Public mCode As String
            Public User As String
            Public oActing As String
            Public actUser As String
            Public actDate As String
            Public Dup As Long
            Public mdAuto As Double
            Public oHaesu As Integer
            Public oYongbup As String
            Public mdDup As Long
            Public mdUser As String
            Public oChange As Boolean
        End Structure

        Private Function MdTable(hanbang As Boolean) As String
            Return If(hanbang, "hmd", "md")
        End Function

        ' The ward's stations as a quoted IN list ('101','102'); the code itself when it has none; "" for all ("" or "00").
        Public Function stationSeek(ward As Object) As String
            Dim w = If(ward Is Nothing, "", ward.ToString().Trim())
            If w = "" OrElse w = "00" Then Return ""
            Dim dt = My_SELECT(myCon, "SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @station ORDER BY bsb_ward", WSREC.DBDir, New With {.station = w})
            If dt.Rows.Count = 0 Then Return $"'{SqlStr(w)}'"
            Return String.Join(",", dt.Rows.Cast(Of DataRow).Select(Function(r) $"'{SqlStr(r(0))}'"))
        End Function

        Private Function Scalar(sql As String, db As String, param As Object) As Object
            Dim dt As DataTable = My_SELECT(myCon, sql, db, param)
            If dt Is Nothing OrElse dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)(0)) Then Return Nothing
            Return dt.Rows(0)(0)
        End Function

        ''' <summary>Next md_dup (case number) for this business, chart and day.</summary>
        Public Function mdMaxDupSeek(Saup As String, Chart As String, Ymd As String, Optional Hanbang As Boolean = False) As Long
            Dim v = Scalar("SELECT IFNULL(MAX(md_dup), 0) FROM " & MdTable(Hanbang) &
                           " WHERE md_saup = @Saup AND md_chart = @Chart AND md_ymd = @Ymd", WSREC.DBDir,
                           New With {.Saup = Saup & "", .Chart = Chart & "", .Ymd = Ymd & ""})
            Return If(v Is Nothing, 0, CLng(v)) + 1
        End Function

        ''' <summary>md_auto of the acting row of this order (md_jyauto) on this day; 0 when there is none.</summary>
        Public Function mdAutoSeek(Saup As String, Chart As String, Ymd As String, jyAuto As Object, Optional Hanbang As Boolean = False) As Long
            Dim v = Scalar("SELECT md_auto FROM " & MdTable(Hanbang) &
                           " WHERE md_saup = @Saup AND md_chart = @Chart AND md_ymd = @Ymd" &
                           " AND md_jyauto = @jyAuto ORDER BY md_auto DESC LIMIT 1", WSREC.DBDir,
                           New With {.Saup = Saup & "", .Chart = Chart & "", .Ymd = Ymd & "", .jyAuto = Val(jyAuto)})
            Return If(v Is Nothing, 0, CLng(v))
        End Function

        ''' <summary>jy_auto of the inpatient copy (ji table in DBNAME &amp; Saup) of an order: same prescription
        ''' (jy_jrauto) and day, linked by jy_jyauto or else by code; 0 when there is none.</summary>
        Public Function jiAutoSeek(DBNAME As String, jiTbl As String, jrAuto As Object, Saup As String, Ymd As String,
                                   ysCode As String, jyAuto As Object, Optional etc As String = "") As Long
            Dim db = DBNAME & Saup
            If Not TableExists(db, jiTbl) Then Return 0
            Dim v = Scalar("SELECT jy_auto FROM " & jiTbl & " WHERE jy_jrauto = @jrAuto AND jy_ymd = @Ymd" &
                           " AND (jy_jyauto = @jyAuto OR jy_yscode = @ysCode) AND jy_dc <> '1'" &
                           " ORDER BY jy_jyauto = @jyAuto DESC, jy_auto LIMIT 1", db,
                           New With {.jrAuto = Val(jrAuto), .Ymd = Ymd & "", .jyAuto = Val(jyAuto), .ysCode = ysCode & ""})
            Return If(v Is Nothing, 0, CLng(v))
        End Function

    End Module
End Namespace
