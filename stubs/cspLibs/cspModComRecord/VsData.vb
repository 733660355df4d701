' Replacement for the maker's library cspModComRecord (Results.VsData), written from its callers in lannoLia:
' reads vital-sign rows (table vs) into VsModel.
Imports cspModCommon.modCommon
Imports cspModels

Namespace cspModComRecord.Results
    Public Class VsData
        ''' <summary>SELECT columns FROM vs WHERE 1=1 followed by condition (which starts with AND and may end
        ''' with ORDER BY / LIMIT); each vs_xxx column fills VsModel's property Xxx.</summary>
        Public Shared Function GetList(columns As String, condition As String) As List(Of VsModel)
            Dim list As New List(Of VsModel)
            Dim dt As DataTable = My_SELECT(myCon, "SELECT " & columns & " FROM vs WHERE 1=1 " & condition, WSREC.DBDir)
            If dt Is Nothing Then Return list
            For Each dr As DataRow In dt.Rows
                Dim m As New VsModel
                For Each col As DataColumn In dt.Columns
                    Dim name = If(col.ColumnName.ToLower().StartsWith("vs_"), col.ColumnName.Substring(3), col.ColumnName)
                    Dim p = GetType(VsModel).GetProperty(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
                    If p Is Nothing OrElse IsDBNull(dr(col)) Then Continue For
                    p.SetValue(m, Convert.ChangeType(dr(col), p.PropertyType))
                Next
                list.Add(m)
            Next
            Return list
        End Function
    End Class
End Namespace
