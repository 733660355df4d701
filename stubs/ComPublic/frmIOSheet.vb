' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the intake/output sheet, kept in the I/O columns of vs (one row per time).
Namespace ComPublic
    Public Class frmIOSheet
        Inherits RecordScreen

        Public Sub New()
            ScreenTitle = "I/O Sheet"
            UseGrid("vs", "vs", "time", "시간", "intake", "경구섭취", "fluids", "수액", "blood", "수혈", "urine", "소변",
                    "stools", "대변", "aspiration", "흡인", "drainage", "배액", "vomitus", "구토", "nurse", "간호사")
        End Sub

        Public Sub Environment_Setting(usr As cspVarSetup.clsVarSetup.userRecord, Saup As String, Ymd As String, Chart As String,
                                       Suname As String, Yuhyung As String, Jinchal As String, Ibymd As String, bsCode As String,
                                       Nai As String, Sex As String, PGNAME As String)
            SetPatient(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, Nai, Sex)
        End Sub

        ' The I/O rows of the week up to ymd ("" = the patient's day).
        Public Sub IOSheetLoad_History(ymd As String, all As Boolean)
            History(ymd, all)
        End Sub
    End Class
End Namespace
