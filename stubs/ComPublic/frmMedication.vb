' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the medication/injection record: the day's md rows (hmd for Korean medicine) with the six
' dose slots; double-clicking a slot marks it given (chk, user, time) and Save stores it.
Namespace ComPublic
    Public Class frmMedication
        Inherits Form

        Private ReadOnly screen As New MedicationScreen With {.Dock = DockStyle.Fill}

        Public Sub New(hanbang As Boolean)
            Text = "투약주사기록지"
            screen.SetTable(hanbang)
            Controls.Add(screen)
        End Sub

        Public Sub Environment_Setting(hanbang As Boolean, usr As cspVarSetup.clsVarSetup.userRecord, Saup As String, Chart As String,
                                       Suname As String, Yuhyung As String, Jinchal As String, Ymd As String, Ibymd As String,
                                       bsCode As String, Teymd As String)
            screen.SetTable(hanbang)
            screen.Setting(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, Teymd)
        End Sub

        Public Sub mSearch()
            screen.mSearch()
        End Sub
        Public Function mSave() As Boolean
            Return screen.mSave()
        End Function
        Public Sub mDelete()
            screen.mDelete()
        End Sub
        Public Sub mCancel()
            screen.mCancel()
        End Sub
        Public Sub mPrint()
            screen.mPrint()
        End Sub
    End Class

    Public Class MedicationScreen
        Inherits RecordScreen

        Public Sub New()
            ScreenTitle = "투약주사기록지"
            UseGrid("md", "md", "yscode", "코드", "etc1", "약품명", "ilto", "일투", "haesu", "횟수", "yongbup", "용법",
                    "chk1", "1", "time1", "시간1", "chk2", "2", "time2", "시간2", "chk3", "3", "time3", "시간3",
                    "chk4", "4", "time4", "시간4", "chk5", "5", "time5", "시간5", "chk6", "6", "time6", "시간6",
                    "user1", "", "user2", "", "user3", "", "user4", "", "user5", "", "user6", "", "chamgo", "참고")
            Rec.SetReadOnly("yscode", "etc1", "ilto", "haesu", "yongbup", "chamgo")
            Rec.Audit = False
            Rec.Grid.AllowUserToAddRows = False
            AddHandler Rec.Grid.CellDoubleClick, AddressOf SlotClick
        End Sub

        Public Sub SetTable(hanbang As Boolean)
            Rec.Table = If(hanbang, "hmd", "md")
            ScreenTitle = If(hanbang, "한방투약기록지", "투약주사기록지")
        End Sub

        Public Sub Setting(usr As cspVarSetup.clsVarSetup.userRecord, Saup As String, Chart As String, Suname As String,
                           Yuhyung As String, Jinchal As String, Ymd As String, Ibymd As String, bsCode As String, Teymd As String)
            SetPatient(usr, Saup, Chart, Suname, Yuhyung, Jinchal, Ymd, Ibymd, bsCode, "", "", Teymd)
        End Sub

        ' Toggles a dose slot: given now by the signed-in user, or not given.
        Private Sub SlotClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 Then Return
            Dim name = Rec.Grid.Columns(e.ColumnIndex).Name
            If Not (name.StartsWith("chk") OrElse name.StartsWith("time")) Then Return
            Dim n = Strings.Right(name, 1), row = Rec.Grid.Rows(e.RowIndex)
            If row.Cells("chk" & n).Value & "" = "1" Then
                row.Cells("chk" & n).Value = "0" : row.Cells("time" & n).Value = "" : row.Cells("user" & n).Value = ""
            Else
                row.Cells("chk" & n).Value = "1" : row.Cells("time" & n).Value = Now.ToString("HHmm")
                row.Cells("user" & n).Value = Patient.UserID
            End If
        End Sub
    End Class
End Namespace
