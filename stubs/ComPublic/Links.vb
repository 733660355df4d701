' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' NurseRecordLink (the patient picked on the ward record, for any window that follows it) and
' the print plug-ins found by class name through DllReflection: clsSprDisp (insulin record,
' frmEMRWardRecord) and clsBarcode (drug cards, frmMixPrint).
Imports System.Drawing.Printing
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon.clsJiwon

Namespace cspModCommon
    ' In the cspModCommon namespace: frmEMRWardRecord.3.vb reaches it through that import.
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
End Namespace

Namespace ComPublic
    ' Prints the insulin record (glucose and insulin slots of nstpr) of one patient's day.
    Public Class clsSprDisp
        Private ReadOnly chart As String, ymd As String, ibymd As String

        Public Sub New(chart As String, ymd As String, ibymd As String)
            Me.chart = chart : Me.ymd = ymd : Me.ibymd = ibymd
        End Sub

        Public Sub InsulinFormDisplay(chart As String, ymd As String, ibymd As String)
            Dim dt = Sel("SELECT it_suname, it_sex FROM it WHERE it_chart = @chart AND it_ibymd = @ibymd LIMIT 1", param:=New With {.chart = chart & "", .ibymd = ibymd & ""})
            Using f As New frmInsulinData
                f.FirstSetting(cspModCommon.modCommon.SignedUser, "", chart, ymd, If(dt.Rows.Count > 0, dt.Rows(0)(0) & "", ""), "", "", ibymd, "", "",
                               If(dt.Rows.Count > 0, dt.Rows(0)(1) & "", ""), 0, "", "")
                f.ListLoad()
                f.mPrint()
            End Using
        End Sub
    End Class

    ' Prints one drug card per record: the patient line, then one line per drug (mixR(1..n)).
    Public Class clsBarcode
        Public Function MedicineCardPrint(list As List(Of MixPrintRecord)) As Boolean
            If list Is Nothing OrElse list.Count = 0 Then Return False
            Dim page = 0
            Try
                Using doc As New PrintDocument With {.DocumentName = "약카드"}
                    AddHandler doc.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim r = list(page), g = e.Graphics
                            g.PageUnit = GraphicsUnit.Point   ' Mono places printed text in points
                            Dim x = e.MarginBounds.Left * 0.72F, y = e.MarginBounds.Top * 0.72F
                            Using fb As New Font("NanumGothic", 12, FontStyle.Bold), f As New Font("NanumGothic", 10)
                                g.DrawString($"{r.Chart}  {r.Suname}  {r.Sex}/{r.Age}  병실 {Mid(r.bsCode & "", 4, 4)}  {Dtxt(r.Ymd)}", fb, Brushes.Black, x, y)
                                y += 24
                                If r.flMyung & "" <> "" Then g.DrawString(r.flMyung & "  " & r.time, f, Brushes.Black, x, y) : y += 18
                                For j = 1 To If(r.mixR Is Nothing, 0, r.mixR.Length - 1)
                                    Dim m = r.mixR(j)
                                    g.DrawString($"{m.ysCode}  {m.ysMyung}  {m.Ilto} x {m.Haesu}  {m.Yongbup}  {m.ToyakTimeList}", f, Brushes.Black, x, y)
                                    y += 16
                                Next
                            End Using
                            page += 1
                            e.HasMorePages = page < list.Count
                        End Sub
                    doc.Print()
                End Using
                Return True
            Catch ex As Exception
                cspModCommon.modCommon.Msg("약카드 출력 오류: " & ex.Message, MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End Try
        End Function
    End Class
End Namespace
