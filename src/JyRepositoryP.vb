' Collects jy rows of one chart across each saup returned for the end date and each month in
' range, while each public method supplies only the SELECT text. GetJyList opens each saup's own
' database and checks that the month's jy table exists there. It then runs the query the delegate
' returns and adds each row as a JyModel. Results are grouped by saup first and month second.
Imports cspModCommon
Imports MySql.Data.MySqlClient
Public Class JyRepositoryP
    Private Delegate Function QueryDelegate(jyTbl As String, saup As String) As String

    ''' <summary>
    ''' An empty or whitespace query from queryFunc skips that saup and month without touching the
    ''' database.
    ''' </summary>
    Private Shared Function GetJyList(kr As frmKardex.KardexRec, startDate As Date, endDate As Date, queryFunc As QueryDelegate) As List(Of JyModel)
        ' The saup list depends only on endDate, and if GetSaups returns none the loop never runs
        ' and an empty list comes back.
        Dim jysaups = DoctorData.GetSaups($"{endDate:yyyyMMdd}")
        Dim jys As New List(Of JyModel)

        For Each jysaup In jysaups
            ' Tables are checked and read in the saup's own database, not in WSREC.DBDir.
            Dim jyjinDb As String = cspModCommon.modCommon.GetJinDBNameBySaup(jysaup)

            For Each itemDate In DateUtils.LoopMonthRange(startDate, endDate)
                Dim jyTbl = $"jy{itemDate:yyyyMM}"
                If cspModCommon.TableManagement.Instance.Exists(jyjinDb, jyTbl) Then
                    Dim query = queryFunc(jyTbl, jysaup)
                    If Not String.IsNullOrWhiteSpace(query) Then
                        Using reader As MySqlDataReader = MyReader(myCon, query, jyjinDb)
                            While reader.Read
                                Dim model As New JyModel(reader)
                                jys.Add(model)
                            End While
                        End Using
                    End If
                End If
            Next
        Next
        Return jys
    End Function

    Friend Shared Function GetTreatments(kr As frmKardex.KardexRec, startDate As Date, endDate As Date) As List(Of JyModel)
        Return GetJyList(kr, startDate, endDate,
                         Function(jyTbl, saup)
                             ' Hanbang saups return an empty query, so GetJyList skips them
                             ' entirely, and the other saups give jy_hcode '08' rows.
                             If cspModCommon.modCommon.GetHanbangBySaup(saup) Then
                                 Return "" ' 한방은 치료 처방만 가져오기, 우선 처리 위해 빈문자열반환
                             End If
                             Return $"{vbCrLf}SELECT jy_auto, jy_saup, jy_ymd, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_hcode, jy_mcode, jy_dup, jy_yongbup, jy_chamgo{vbCrLf}FROM {jyTbl}{vbCrLf}WHERE jy_saup = '{EscapeSqlText(saup)}' {vbCrLf}AND jy_weibgu = '1' {vbCrLf}AND jy_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND jy_ymd >= '{startDate:yyyyMMdd}' {vbCrLf}AND jy_ymd <= '{endDate:yyyyMMdd}' {vbCrLf}AND jy_hcode = '08' {vbCrLf}AND jy_dc <> '1' "
                         End Function)
    End Function

    Friend Shared Function GetToyaks(kr As frmKardex.KardexRec, startDate As Date, endDate As Date) As List(Of JyModel)

        Return GetJyList(kr, startDate, endDate,
                         Function(jyTbl, saup)
                             ' Takes jy_hcode '03' or '04' rows that have a non-empty jy_wecode,
                             ' and also reads jy_orderday.
                             Return $"{vbCrLf}SELECT jy_auto, jy_saup, jy_ymd, jy_yscode, jy_myung, jy_ilto, jy_haesu, jy_hcode, jy_mcode, jy_dup, jy_yongbup, jy_chamgo, jy_orderday{vbCrLf}FROM {jyTbl}{vbCrLf}WHERE jy_saup = '{EscapeSqlText(saup)}' {vbCrLf}AND jy_weibgu = '1' {vbCrLf}AND jy_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND jy_ymd >= '{startDate:yyyyMMdd}' {vbCrLf}AND jy_ymd <= '{endDate:yyyyMMdd}' {vbCrLf}AND jy_hcode IN ('03', '04'){vbCrLf}AND jy_wecode <> ''{vbCrLf}AND jy_dc <> '1' "
                         End Function)
    End Function
    Friend Shared Function GetJisiOrder(kr As frmKardex.KardexRec, StartDate As Date, endDate As Date) As List(Of JyModel)

        Return GetJyList(kr, StartDate, endDate,
                         Function(jyTbl, saup)
                             ' Keeps only rows whose jy_yscode, jy_hcode and jy_mcode are all
                             ' empty strings, with the date bounds inclusive as yyyyMMdd text.
                             Return $"{vbCrLf}SELECT jy_auto, jy_saup, jy_ymd, jy_myung, jy_ilto, jy_haesu, jy_dup, jy_chamgo, jy_orderday{vbCrLf}FROM {jyTbl}{vbCrLf}WHERE jy_saup = '{EscapeSqlText(saup)}' {vbCrLf}AND jy_weibgu = '1' {vbCrLf}AND jy_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND jy_ymd >= '{StartDate:yyyyMMdd}' {vbCrLf}AND jy_ymd <= '{endDate:yyyyMMdd}'{vbCrLf}AND jy_yscode = '' {vbCrLf}AND jy_hcode = '' {vbCrLf}AND jy_mcode = '' {vbCrLf}AND jy_dc <> '1' "
                         End Function)
    End Function

End Class
