' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the frame of a hosted record screen (patient line, Save/Delete buttons, the members the
' ward forms call). A screen either lists table rows (Rec) or overrides the Do* members.
Namespace ComPublic
    Public Class RecordScreen
        Inherits UserControl

        Public Panel1 As New Panel With {.Dock = DockStyle.Top, .Height = 30}
        Public lblPatient As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
        Public btnSave As Button
        Public btnDelete As Button
        Public Rec As RecordGrid
        Public Property Public_Main As Object
        Public Patient As New PatientCtx
        ' True once Environment_Setting handed a patient; otherwise the patient comes from Public_Main.
        Protected PatientGiven As Boolean
        Protected ScreenTitle As String = ""
        Private _edit As Boolean

        Public Sub New()
            btnDelete = NewButton("삭제", Panel1)
            btnSave = NewButton("저장", Panel1)
            Panel1.Controls.Add(lblPatient)
            AddHandler btnSave.Click, Sub()
                                          If mSave() Then mSearch()
                                      End Sub
            AddHandler btnDelete.Click, Sub() mDelete()
        End Sub

        Protected Sub UseGrid(table As String, prefix As String, ParamArray fields As String())
            Rec = New RecordGrid With {.Dock = DockStyle.Fill, .Table = table, .Prefix = prefix}
            Rec.SetFields(fields)
            ' A typed new row takes the defaults into its empty cells when its first cell is edited (Mono raises no DefaultValuesNeeded).
            AddHandler Rec.Grid.CellBeginEdit,
                Sub(s, e)
                    Dim row = Rec.Grid.Rows(e.RowIndex)
                    If Not row.IsNewRow Then Return
                    For Each c As DataGridViewColumn In Rec.Grid.Columns
                        If row.Cells(c.Index).Value & "" <> "" Then Continue For
                        If c.Name = "time" Then row.Cells(c.Index).Value = Now.ToString("HHmm")
                        If c.Name = "nurse" Then row.Cells(c.Index).Value = Rec.Patient.UserName
                        If c.Name = "shift" Then row.Cells(c.Index).Value = Rec.Patient.Shift
                    Next
                End Sub
            Body(Rec)
        End Sub

        Protected Sub Body(c As Control)
            c.Dock = DockStyle.Fill
            Controls.Add(c)
            Controls.Add(Panel1)
            c.BringToFront()
        End Sub

        Public Property EditExists As Boolean
            Get
                Return _edit OrElse (Rec IsNot Nothing AndAlso Rec.Dirty)
            End Get
            Set(value As Boolean)
                _edit = value
                If Rec IsNot Nothing Then Rec.Dirty = value
            End Set
        End Property

        Protected Function CurrentPatient() As PatientCtx
            If Not PatientGiven Then
                Dim p = PatientCtx.FromHost(Public_Main)
                If p.Chart <> "" OrElse Patient.Chart = "" Then Patient = p
            End If
            Return Patient
        End Function

        Protected Sub SetPatient(usr As cspVarSetup.clsVarSetup.userRecord, saup As String, chart As String, suname As String,
                                 yuhyung As String, jinchal As String, ymd As String, ibymd As String, bscode As String,
                                 Optional nai As String = "", Optional sex As String = "", Optional teymd As String = "")
            Dim p As New PatientCtx With {.Saup = saup & "", .Chart = chart & "", .Suname = suname & "", .Yuhyung = yuhyung & "",
                .Jinchal = jinchal & "", .Ymd = ymd & "", .Ibymd = ibymd & "", .bsCode = bscode & "", .Nai = nai & "",
                .Sex = sex & "", .Teymd = teymd & ""}
            p.SetUser(usr)
            Patient = p
            PatientGiven = True
        End Sub

        ' Loads the rows of the patient's day.
        Public Overridable Sub mSearch()
            Dim p = CurrentPatient()
            lblPatient.Text = ScreenTitle & "   " & p.Title
            DoLoad(p, p.Ymd, p.Ymd)
        End Sub

        Protected Overridable Sub DoLoad(p As PatientCtx, fromYmd As String, toYmd As String)
            If Rec IsNot Nothing Then Rec.LoadRows(p, fromYmd, toYmd)
            _edit = False
        End Sub

        Public Overridable Function mSave() As Boolean
            If CurrentPatient().Chart = "" Then
                cspModCommon.modCommon.Msg("환자를 선택하세요.") : Return False
            End If
            Dim ok = DoSave()
            _edit = False
            Return ok
        End Function

        Protected Overridable Function DoSave() As Boolean
            If Rec Is Nothing Then Return False
            Rec.Patient = Patient
            Rec.SaveRows()
            Return True
        End Function

        Public Overridable Sub mDelete()
            If CurrentPatient().Chart = "" Then Return
            If cspModCommon.modCommon.Msg("선택한 자료를 삭제하시겠습니까?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, ScreenTitle) <> DialogResult.Yes Then Return
            DoDelete()
            mSearch()
        End Sub

        Protected Overridable Sub DoDelete()
            If Rec IsNot Nothing Then Rec.DeleteSelected()
        End Sub

        ' Drops unsaved edits and shows the stored rows again.
        Public Overridable Sub mCancel()
            If Rec IsNot Nothing Then Rec.Clear()
            _edit = False
            If CurrentPatient().Chart <> "" Then mSearch()
        End Sub

        Public Overridable Sub mPrint()
            If Rec IsNot Nothing Then Rec.PrintRows(ScreenTitle)
        End Sub

        ' Read-only list of the days up to ymd (used by frmKardex).
        Public Sub History(ymd As String, Optional all As Boolean = False)
            Dim p = CurrentPatient()
            If ymd = "" Then ymd = p.Ymd
            DoLoad(p, If(all, "00000000", AddDays(ymd, -6)), ymd)
        End Sub

        Public Sub HistoryClear(Optional all As Boolean = True)
            If Rec IsNot Nothing Then Rec.Clear()
            lblPatient.Text = ""
        End Sub
    End Class
End Namespace
