' Drives the admission and discharge nursing record screen, moving data between the IIbteyNsRecord
' view and IbteStorage, InsData and ItData. The constructor registers itself with the view and
' sets CurrentUser, which the other methods read. ViewData stores the chosen record in
' view.CurrentRecord. Save, Delete and IsItDataExists then act on that record, and Save and Delete
' end by refreshing the list through ViewList.
Imports lannoLia.Model.입퇴원간호기록지
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient

Namespace Controller.입퇴원간호기록지
Public Class IbteController
    Private ReadOnly view As IIbteyNsRecord

    Public Sub New(view As IIbteyNsRecord, mUsrR As userRecord)
        Me.view = view
        view.SetController(Me)
        view.CurrentUser = mUsrR
    End Sub

    Public Sub ViewList()
        Dim date_ As String = view.MainDate.ToString("yyyyMMdd")
        Dim msta As String = ""
        ' The list is filtered by the station looked up from Jinchal only when the user's Bu is
        ' "11"; otherwise msta stays empty.
        If view.CurrentUser.Bu = "11" Then
            msta = modDataSeek.stationSeek(view.CurrentUser.Jinchal)
        End If
        Dim lst As List(Of IbteModel) = IbteStorage.GetIbteList(date_, msta)
        view.ViewList(lst, date_)
    End Sub

    Public Sub ViewData(ibte As IbteModel)
        view.Clear()

        Dim it As ItModel = ibte.it
        Dim ich As IchModel = ibte.ich
        Dim bsh As BshModel = ibte.bsh
        Dim wj As WjModel = ibte.wj
        ' The ins part is re-read by the it record's auto key and stored back on ibte, so Delete
        ' later finds it through view.CurrentRecord.ins.
        Dim ins As InsModel = InsData.GetModel("*", $"AND ins_itauto = {ibte.it.auto}")
        ibte.ins = ins

        view.CurrentRecord = ibte
        view.ViewData(ibte, it, ich, bsh, wj, ins)
    End Sub

    Public Function GetModelFromSheetView(sv As FarPoint.Win.Spread.SheetView, row As Integer) As IbteModel
        ' An empty sheet yields Nothing; otherwise the model is whatever was put in the Tag of the
        ' row's first cell.
        If sv.RowCount = 0 Then Return Nothing
        Dim ibte As IbteModel = sv.Cells(row, 0).Tag
        Return ibte
    End Function

    Public Sub Clear()
        view.Clear()
    End Sub

    Public Function Save() As Boolean
        ' Saving requires aInsert = "1" and a non-empty patient chart. If either check fails, a
        ' message is shown and False is returned without writing.
        If view.CurrentUser.aInsert <> "1" Then
            Msg(view.CurrentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, MsgIcon.Information, "")
            Return False
        End If

        If view.CurrentRecord.it.chart = "" Then
            Msg("환자가 선택되지 않았습니다..!!", MessageBoxButtons.OK, MsgIcon.Information, "")
            Return False
        End If

        Dim ins As InsModel = view.GetInsModel
        IbteStorage.Save(ins)

        Msg("저장되었습니다.", MessageBoxButtons.OK, MsgIcon.Information, "")

        ViewList()
        Return True
    End Function

    Public ReadOnly Property IsItDataExists()
        Get
            Dim it As ItModel = view.CurrentRecord.it
            Dim lst As List(Of ItModel) = ItData.GetList("1",
                    $"AND it_chart = '{MySqlHelper.EscapeString(it.chart & "")}' AND it_ibymd = '{MySqlHelper.EscapeString(it.ibymd & "")}' ")
            Return lst.Count > 0
        End Get
    End Property

    Public Function Delete()
        Dim it As ItModel = view.CurrentRecord.it
        Dim ins As InsModel = view.CurrentRecord.ins

        If it.chart = "" Then
            Msg("환자를 선택하여 주십시요.", MessageBoxButtons.OK, MsgIcon.Information, "")
            Return False
        End If

        ' An ins.auto of 0 is treated as having no stored row to delete.
        If ins.auto = 0 Then
            Msg("삭제할 정보가 없습니다.", MessageBoxButtons.OK, MsgIcon.Information, "")
            Return False
        End If

        Dim ymd As String = ins.ymd
        ' The prompt cuts ymd by character position (1-4, 5-6 and 7-8), so it expects an
        ' eight-character year-month-day string.
        If Msg($"{it.suname}님의   '{Mid(ymd, 1, 4)} 년 {Mid(ymd, 5, 2)} 월 {Mid(ymd, 7, 2)} 일'  의 기록을 삭제하시겠습니까?",
               MessageBoxButtons.YesNo, MsgIcon.Question, "") = DialogResult.No Then
            Return False
        End If
        IbteStorage.Delete(ins.auto)
        modCommon.Msg("삭제되었습니다.", MessageBoxButtons.OK, MsgIcon.Information, "")

        Clear()
        ViewList()

        Return True
    End Function

End Class
End Namespace
