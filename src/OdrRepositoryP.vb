' Builds one odr query for a chart and admission date across the saups returned for the end date,
' and reads each row into an OdrModel.
Imports cspModCommon
Imports ConvenientLib.Common.Sqls
Imports MySql.Data.MySqlClient

Public Class OdrRepositoryP
    Friend Shared Function GetPrns(kr As frmKardex.KardexRec, startDate As Date, endDate As Date, Optional PRNNotEnd As Boolean = False) As List(Of OdrModel)

        Dim startYmd = $"{startDate:yyyyMMdd}"
        Dim endYmd = $"{endDate:yyyyMMdd}"
        Dim odSaups = DoctorData.GetSaups(endYmd)
        ' Saups are escaped and joined inside one quoted IN list. An empty saup list yields IN
        ' (''), which matches only rows with an empty or_saup.
        Dim query = $"{vbCrLf}SELECT or_code, or_ymd, or_myung, or_ilto, or_haesu, or_yongbup, or_chamgo FROM odr {vbCrLf}WHERE or_saup IN ('{String.Join("','", odSaups.Select(Function(saup) EscapeSqlText(saup)))}') {vbCrLf}AND or_chart = '{EscapeSqlText(kr.Chart)}' {vbCrLf}AND or_ibymd = '{EscapeSqlText(kr.Ibymd)}' "
        ' With PRNNotEnd, any order whose or_ymd to or_eymd span overlaps the window is kept.
        ' Otherwise only orders that start inside the window are kept.
        If PRNNotEnd Then
            query += $" AND (or_ymd <= '{endYmd}' and or_eymd >= '{startYmd}') "
        Else
            query += $" And or_ymd >= '{startYmd}' 
                 And or_ymd <= '{endYmd}' "
        End If
        query += $"{vbCrLf}      And ( or_gubun = 'C' OR or_gubun = 'D' ) {vbCrLf}      And or_dc <> '1' {vbCrLf}      ORDER BY or_ymd DESC, or_gubun, or_dup "

        Using reader As MySqlDataReader = MyReader(myCon, query, WSREC.DBDir)
            Dim models As New List(Of OdrModel)
            While reader.Read
                Dim model As OdrModel = Nothing
                DataReaderEx.SetFieldsFromStruct(model, reader)
                models.Add(model)
            End While
            Return models
        End Using
    End Function
End Class
