' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the nursing-and-treatment record (table ntps, gubun 1 = western, 2 = Korean medicine),
' with the treatment names from ntpcode and the day's orders from jyYYYYMM in DBNAME.
Imports cspModCommon.modCommon

Namespace ComPublic
    Public Class frmTreatment
        Inherits RecordScreen

        ' The per-business order database prefix (WSREC.JinryoDir; the business code is appended).
        Public DBNAME As String = ""
        Private ReadOnly gubun As String
        Private WithEvents btnOrders As Button

        Public Sub New()
            Me.New(False)
        End Sub

        Public Sub New(hanbang As Boolean)
            gubun = If(hanbang, "2", "1")
            ScreenTitle = If(hanbang, "한방간호및처치", "간호및처치")
            UseGrid("ntps", "ntps", "time", "시간", "code", "처치코드", "myung", "처치명", "neyong", "내용", "nurse", "간호사")
            Rec.ExtraWhere = If(hanbang, "AND ntps_gubun = '2'", "AND ntps_gubun = '1'")
            Rec.ExtraInsert("gubun") = gubun
            btnOrders = NewButton("처방", Panel1)
            AddHandler Rec.Grid.CellEndEdit, AddressOf CodeEntered
        End Sub

        Private Sub CodeEntered(sender As Object, e As DataGridViewCellEventArgs)
            Dim g = Rec.Grid
            If g.Columns(e.ColumnIndex).Name <> "code" Then Return
            Dim code = Trim(g.Rows(e.RowIndex).Cells("code").Value & "")
            If code = "" Then Return
            Dim dt = Sel("SELECT ntpc_myung FROM ntpcode WHERE ntpc_code = @code LIMIT 1", param:=New With {code})
            If dt.Rows.Count > 0 Then g.Rows(e.RowIndex).Cells("myung").Value = dt.Rows(0)(0) & ""
        End Sub

        ' Adds the patient's orders of the day as unsaved rows.
        Private Sub btnOrders_Click(sender As Object, e As EventArgs) Handles btnOrders.Click
            Dim p = CurrentPatient()
            If p.Chart = "" OrElse Len(p.Ymd) <> 8 Then Return
            Dim db = If(DBNAME <> "", DBNAME, If(gubun = "2", WSREC.MisDir, WSREC.JinryoDir)) & p.Saup
            Dim dt As DataTable
            Try
                dt = Sel($"SELECT jy_yscode, jy_myung FROM jy{Strings.Left(p.Ymd, 6)} WHERE jy_chart = @Chart AND jy_ymd = @Ymd AND jy_dc <> '1' ORDER BY jy_auto", db, New With {p.Chart, p.Ymd})
            Catch ex As Exception
                Msg("처방을 읽지 못했습니다: " & ex.Message) : Return
            End Try
            For Each r As DataRow In dt.Rows
                Rec.Grid.Rows.Add(Now.ToString("HHmm"), r(0) & "", r(1) & "", "", p.UserName)
            Next
        End Sub
    End Class

    ' The Korean-medicine treatment record as a window the ward form docks into a tab.
    Public Class frmHTreatment
        Inherits Form

        Private ReadOnly screen As New frmTreatment(True) With {.Dock = DockStyle.Fill}

        Public Sub New()
            Text = "한방간호및처치"
            Controls.Add(screen)
        End Sub

        Public Property Public_Main As Object
            Get
                Return screen.Public_Main
            End Get
            Set(value As Object)
                screen.Public_Main = value
            End Set
        End Property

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
End Namespace
