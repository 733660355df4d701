' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the acting-sheet helpers of the prescription screen. An acting sheet has, per dose slot n
' (1..6), the columns "Tn" (given: 1/2, else 0), "Timen" (HH:mm) and "Nursen"; each cell's
' Tag holds the value loaded from the database. Also the empty frmPTresult and frmInsulin that
' frmEMRWardRecord creates but never shows.
Imports FarPoint.Win.Spread

Namespace ComPublic
    Public NotInheritable Class frmPrescriptions

        Public Enum SelectGubun
            No = 0    ' value is a time (HHmm) for the selected slots
            Yes = 1   ' value is the given flag ("1" given, "0" not given)
        End Enum

        Private Shared Function Slot(sheet As SheetView, name As String) As Integer
            Dim c = sheet.Columns(name)
            Return If(c Is Nothing, -1, c.Index)
        End Function

        ' Applies value to every dose slot with a selected cell.
        Public Shared Sub SelectedCellChecking(sheet As SheetView, value As String, gubun As SelectGubun)
            Dim hhmm = Replace(Trim(value & ""), ":", "")
            If gubun = SelectGubun.No AndAlso Not (hhmm.Length = 4 AndAlso IsNumeric(hhmm)) Then Return
            For t = 1 To 6
                Dim cT = Slot(sheet, "T" & t), cTime = Slot(sheet, "Time" & t), cNurse = Slot(sheet, "Nurse" & t)
                If cT < 0 OrElse cTime < 0 Then Continue For
                For r = 0 To sheet.RowCount - 1
                    If Not (sheet.IsSelected(r, cT) OrElse sheet.IsSelected(r, cTime) OrElse (cNurse >= 0 AndAlso sheet.IsSelected(r, cNurse))) Then Continue For
                    If gubun = SelectGubun.No Then
                        sheet.Cells(r, cTime).Value = Strings.Left(hhmm, 2) & ":" & Strings.Right(hhmm, 2)
                    ElseIf Val(value) = 0 Then
                        sheet.Cells(r, cT).Value = 0
                        sheet.Cells(r, cTime).Value = ""
                        If cNurse >= 0 Then sheet.Cells(r, cNurse).Value = ""
                    Else
                        sheet.Cells(r, cT).Value = CInt(Val(value))
                        If Trim(sheet.Cells(r, cTime).Text & "") = "" Then sheet.Cells(r, cTime).Value = Now.ToString("HH:mm")
                        If cNurse >= 0 AndAlso Trim(sheet.Cells(r, cNurse).Value & "") = "" Then
                            sheet.Cells(r, cNurse).Value = cspModCommon.modCommon.SignedUser.Name
                        End If
                    End If
                Next
            Next
        End Sub

        ' True when any dose slot of the rows differs from the value it was loaded with.
        Public Shared Function IsActingChanged(sheet As SheetView, rows As List(Of Integer)) As Boolean
            For Each r In rows
                For t = 1 To 6
                    Dim cT = Slot(sheet, "T" & t), cTime = Slot(sheet, "Time" & t), cNurse = Slot(sheet, "Nurse" & t)
                    If cT < 0 Then Continue For
                    If Val(sheet.Cells(r, cT).Value & "") <> Val(sheet.Cells(r, cT).Tag & "") Then Return True
                    If cTime >= 0 AndAlso Replace(Trim(sheet.Cells(r, cTime).Text & ""), ":", "") <> Replace(Trim(sheet.Cells(r, cTime).Tag & ""), ":", "") Then Return True
                    If cNurse >= 0 AndAlso Trim(sheet.Cells(r, cNurse).Value & "") <> Trim(sheet.Cells(r, cNurse).Tag & "") Then Return True
                Next
            Next
            Return False
        End Function
    End Class

    ' Created by frmEMRWardRecord but never shown there.
    Public Class frmPTresult
        Inherits Form
    End Class

    Public Class frmInsulin
        Inherits Form
    End Class
End Namespace
