' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' NurseRecordLink (the patient picked on the ward record, for any window that follows it) and
' the insulin print plug-in clsSprDisp that frmEMRWardRecord finds by name (DllReflection).
Imports cspCalculateStructure.clsCalculateStructure

Namespace ComPublic
    Public NotInheritable Class NurseRecordLink
        Public Shared ReadOnly Property Instance As New NurseRecordLink
        Public Property Current As PatientDataForGan
        Public Event PatientLoaded(p As PatientDataForGan)

        Private Sub New()
        End Sub

        Public Sub LoadData(p As PatientDataForGan)
            Current = p
            RaiseEvent PatientLoaded(p)
        End Sub
    End Class

    ' Prints the insulin record (glucose and insulin slots of nstpr) of one patient's day.
    Public Class clsSprDisp
        Private ReadOnly chart As String, ymd As String, ibymd As String

        Public Sub New(chart As String, ymd As String, ibymd As String)
            Me.chart = chart : Me.ymd = ymd : Me.ibymd = ibymd
        End Sub

        Public Sub InsulinFormDisplay(chart As String, ymd As String, ibymd As String)
            Dim dt = Sel($"SELECT it_suname, it_sex FROM it WHERE it_chart = '{Q(chart)}' AND it_ibymd = '{Q(ibymd)}' LIMIT 1")
            Using f As New frmInsulinData
                f.FirstSetting(cspModCommon.modCommon.SignedUser, "", chart, ymd, If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", ""), "", "", ibymd, "", "",
                               If(dt.Rows.Count > 0, dt.Rows(0)(1) & "", ""), 0, "", "")
                f.ListLoad()
                f.mPrint()
            End Using
        End Sub
    End Class
End Namespace
