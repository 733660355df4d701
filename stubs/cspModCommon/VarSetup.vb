' Replacement for the maker's library cspVarSetup, written from its callers in lannoLia: the records the host hands over.
Namespace cspVarSetup
    Public Class clsVarSetup
        ' The signed-in user; rights are "1" when allowed (filled by modCommon.authReadFromID / SignIn).
        Public Structure userRecord
            Public ID As String
            Public Name As String
            Public Bu As String
            Public SeBu As String
            Public Part As String
            Public Jinchal As String
            Public Saup As String
            Public aSelect As String
            Public aInsert As String
            Public aDelete As String
            Public aPrint As String
        End Structure

        ' Site settings (WSREC): database names and setup switches.
        Public Structure SuRec
            Public DBDir As String
            Public JinryoDir As String
            Public MisDir As String
            Public DrCode As String
            Public BDName As String
            Public GanhoGubun As String
            Public NewByEntry As String
            Public WeekChurbang As String
            Public JisiPickup As String
            Public HanbangYn As Boolean
            Public HanLocalYn As Boolean
            Public ByEntryAlwaysShowDC As Boolean
            Public DisplayBarcodeTime As Boolean
            Public PassYn As Boolean
            Public UnLock_ActingData As Boolean
            Public Setup30 As String
            Public Setup103 As String
            Public Setup153 As String
            Public Setup168 As String
            Public Setup187 As String
            Public Setup204 As String
            Public Setup206 As String
            Public Setup207 As String
            Public Setup225 As String
            Public Setup240 As String
        End Structure

        ' Per-business settings (WKSREC(saup)).
        Public Structure KwaSuRec
            Public Saup As String
            Public Name As String
            Public kSetup11 As String
        End Structure

        Public Structure CreateTableRecord
            Public DBName As String
            Public TableName As String
            Public Kind As String
            Public Sub New(dbName As String, tableName As String, Optional kind As String = "")
                Me.DBName = dbName : Me.TableName = tableName : Me.Kind = kind
            End Sub
        End Structure
    End Class
End Namespace
