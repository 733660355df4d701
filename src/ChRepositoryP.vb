' Reads kardex chart rows from monthly ch tables, and for lab data also from monthly hch tables.
' Both methods walk each month that LoopMonthRange yields between the two dates and skip months
' whose table is missing. Inside each monthly table they apply the full start and end date filter.
' Rows are appended to one list in month order.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class ChRepositoryP

    Friend Shared Function GetXrayDatas(kr As frmKardex.KardexRec, startDate As Date, endDate As Date) As List(Of ChModel2)
        Dim donMyungs As New List(Of ChModel2)

        ' Each month maps to its own table, and the ymd filter below still trims the first and
        ' last months to the exact dates.
        For Each itemDate In DateUtils.LoopMonthRange(startDate, endDate)
            Dim chTbl = $"ch{itemDate:yyyyMM}"

            If TableManagement.Instance.Exists(WSREC.DBDir, chTbl) Then
                ' Takes only ch_gubun '05' rows with ch_weibgu '1' that are not dc-flagged, for
                ' this chart and yuhyung.
                Dim query = $"{vbCrLf}SELECT ch_auto, ch_ymd, ch_yscode, ch_myung, ch_ilto, ch_haesu, ch_yongbup, ch_chamgo, ch_mcodegubun {vbCrLf}FROM {chTbl} {vbCrLf}WHERE ch_weibgu = '1' {vbCrLf}AND ch_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND ch_yuhyung = '{EscapeSqlText(kr.Yuhyung)}' {vbCrLf}AND ch_ymd >= '{startDate:yyyyMMdd}' {vbCrLf}AND ch_ymd <= '{endDate:yyyyMMdd}' {vbCrLf}AND ch_gubun = '05' {vbCrLf}AND ch_dc <> '1' "
                Using reader As MySqlDataReader = MyReader(myCon, query, WSREC.DBDir)
                    While reader.Read
                        Dim model As New frmKardex.ChModel(reader)
                        donMyungs.Add(model)
                    End While
                End Using
            End If
        Next
        Return donMyungs
    End Function


    Friend Shared Function GetLabDatas(kr As frmKardex.KardexRec, startDate As Date, endDate As Date) As List(Of frmKardex.ChModel)
        Dim labDatas As New List(Of frmKardex.ChModel)

        ' Both table kinds share this reader. An empty query is skipped, and each row read is
        ' tagged with the caller's hanbang flag before it joins labDatas.
        Dim readData = Sub(query As String, hanbang As Boolean)
                           If Not String.IsNullOrWhiteSpace(query) Then
                               Using reader As MySqlDataReader = MyReader(myCon, query, WSREC.DBDir)
                                   While reader.Read
                                       Dim model As New frmKardex.ChModel(reader)
                                       model.Hanbang = hanbang
                                       labDatas.Add(model)
                                   End While
                               End Using
                           End If
                       End Sub


        ' One WHERE clause serves both tables because ch and hch are read with the same column
        ' names. Here ch_gubun '03' is the filter instead of '05'.
        Dim where = $" {vbCrLf}WHERE ch_weibgu = '1' {vbCrLf}AND ch_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND ch_yuhyung = '{EscapeSqlText(kr.Yuhyung)}' {vbCrLf}AND ch_ymd >= '{startDate:yyyyMMdd}' {vbCrLf}AND ch_ymd <= '{endDate:yyyyMMdd}' {vbCrLf}AND ch_gubun = '03' {vbCrLf}AND ch_dc <> '1' "

        For Each itemDate In DateUtils.LoopMonthRange(startDate, endDate)
            Dim select1 = ""
            Dim chTbl = $"ch{itemDate:yyyyMM}"
            Dim hchTbl = $"hch{itemDate:yyyyMM}"

            If TableManagement.Instance.Exists(WSREC.DBDir, chTbl) Then
                select1 = $" {vbCrLf}SELECT 0 hanbang, ch_ymd, ch_dup, ch_dup1, ch_auto, ch_yscode, ch_myung, ch_submyung, ch_values, ch_jungsang, ch_mcodegubun {vbCrLf}FROM {chTbl}{vbCrLf}{where}"
                readData.Invoke(select1, False)
            End If

            ' hch tables are read only when WSREC.HanbangYn is set, and only after the same
            ' month's ch table, so each month's ch rows come before its hch rows.
            If WSREC.HanbangYn AndAlso TableManagement.Instance.Exists(WSREC.DBDir, hchTbl) Then
                select1 = $"{vbCrLf}SELECT 1 hanbang, ch_ymd, ch_dup, ch_dup1, ch_auto, ch_yscode, ch_myung, ch_submyung, ch_values, ch_jungsang, ch_mcodegubun{vbCrLf}FROM {hchTbl}{vbCrLf}{where}"
                readData.Invoke(select1, True)
            End If

        Next

        Return labDatas
    End Function
End Class
