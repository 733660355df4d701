' Loads the breport rows of one patient record for a date range, newest first, and reads each row
' into a BreportModel through a single reader.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Public Class BreportRepositoryP
    Friend Shared Function GetPandokResults(kr As frmKardex.KardexRec, startDate As Date, endDate As Date) As List(Of BreportModel)

        ' Dates are compared as yyyyMMdd text, so both bounds are inclusive, and rows with bre_dc
        ' = '1' are left out.
        Dim query = $"{vbCrLf}SELECT * FROM breport {vbCrLf}WHERE bre_saup = '{EscapeSqlText(kr.Saup)}'{vbCrLf}AND bre_chart = '{EscapeSqlText(kr.Chart)}'{vbCrLf}AND bre_ymd >= '{startDate:yyyyMMdd}'{vbCrLf}AND bre_ymd <= '{endDate:yyyyMMdd}'{vbCrLf}AND bre_dc <> '1' {vbCrLf}ORDER BY bre_ymd DESC, bre_num, bre_weibgu, bre_yuhyung, bre_jinchal, bre_dup "
        Using reader As MySqlDataReader = MyReader(myCon, query, WSREC.DBDir)
            Dim models As New List(Of BreportModel)
            While reader.Read
                Dim model As New BreportModel(reader)
                models.Add(model)
            End While
            Return models
        End Using
    End Function

End Class
