' Runs one joined query over a gd table chosen by gubun and a monthly ch table, and pairs each
' row's gd and ch parts into a GdChJoin list.
Imports cspModCommon
Imports cspModels.Cs2002

Public Class GdChRepository
    Public Shared Function FindList(gubun As String, symd As String, eymd As String, Optional chart As String = "", Optional saup As String = "", Optional stationSql As String = "") As List(Of GdChJoin)


        ' 년월 추출
        Dim use_date As String = "ch" & Left(symd, 6)

        ' Only the first six characters of symd pick the ch table, so an eymd in a later month
        ' still reads just that one month's table. Rows must also have ch_hcode '04' and ch_weibgu
        ' '1'.
        Dim sql As String = $"
        SELECT gd.*, ch.*
        FROM gd{gubun} AS gd
        INNER JOIN  {use_date} AS ch
            ON gd.gd_auto = ch.ch_gdauto
        WHERE gd.gd_gubun = @gubun
            AND ch.ch_gubun = @gubun
            AND gd.gd_gubun = ch.ch_gubun
            AND ch.ch_ymd BETWEEN @symd AND @eymd
            AND ch.ch_hcode = '04'
            AND ch.ch_weibgu = '1'
            AND gd.gd_dc <> '1'
            AND ch.ch_dc <> '1' "

        If Not String.IsNullOrWhiteSpace(chart) Then
            sql += " AND gd.gd_chart = @chart"
        End If
        ' The business and the ward's stations narrow the list only when they are given.
        If saup <> "" Then sql += " AND gd.gd_saup = @saup"
        If Trim(stationSql) <> "" Then sql += " AND LEFT(gd.gd_bscode, 3) IN ( " & stationSql & " )"

        sql += " ORDER BY ch_chart, ch_yscode "

        DapperMapper.SetTypeMap(GetType(GdChJoin))
        ' The anonymous object fills @gubun, @symd, @eymd, @chart and @saup by name. chart and
        ' saup are bound even when their conditions were not appended.
        Dim retV = DpQuery(Of Gd, Ch, GdChJoin)(
            myCon,
            sql,
            Function(gdItem As Gd, chItem As Ch)
                Return New GdChJoin With {
                    .Gd = gdItem,
                    .Ch = chItem
                }
            End Function,
            New With {gubun, symd, eymd, chart, saup},
            "cs2002",
            "ch_auto")


        Return retV.ToList
    End Function
End Class
