' Replacement for the maker's library cspControls (EMRFormContextMenuStrip), written from its callers in lannoLia:
' a menu of the patient's record screens; each item opens the screen through the ward library's entry point
' (lannoLia.clsEMRWardRecode, found by name among the loaded assemblies).
Imports cspVarSetup.clsVarSetup

Namespace cspControls
    Public Class EMRFormContextMenuStrip
        Inherits ContextMenuStrip

        Private Shared ReadOnly Screens As String(,) = {{"투약 Acting", "Acting"}, {"Pickup", "Pickup"}, {"환자기본점검표", "NsDRGShow"}}

        Private Shared Sub OpenScreen(entry As String, user As userRecord, saup As String, chart As String, hanbang As Boolean, signAuto As String)
            Dim t As Type = Nothing
            For Each a In AppDomain.CurrentDomain.GetAssemblies()
                t = a.GetType("lannoLia.clsEMRWardRecode", False)
                If t IsNot Nothing Then Exit For
            Next
            If t Is Nothing Then
                MessageBox.Show("서식 화면을 찾을 수 없습니다.", "EMR 서식")
                Return
            End If
            Dim o As Object = Activator.CreateInstance(t)
            Select Case entry
                Case "NsDRGShow" : o.NsDRGShow(chart, user, 0, signAuto)
                Case Else : CallByName(o, entry, CallType.Method, user, hanbang, saup, chart)
            End Select
        End Sub

        Public Function GetToolStripItemList(user As userRecord, saup As String, chart As String, ymd As String, weibgu As String,
                                             yuhyung As String, jinchal As String, signAuto As String) As List(Of ToolStripItem)
            Dim list As New List(Of ToolStripItem)
            For i = 0 To Screens.GetLength(0) - 1
                Dim entry = Screens(i, 1)
                list.Add(New ToolStripMenuItem(Screens(i, 0), Nothing, Sub() OpenScreen(entry, user, saup, chart, False, signAuto)))
            Next
            Return list
        End Function

        ''' <summary>Shows the menu at the mouse with the patient's screens.</summary>
        Public Overloads Sub Show(user As userRecord, saup As String, chart As String, ymd As String, weibgu As String,
                                  yuhyung As String, jinchal As String, signAuto As String)
            If Items.Count = 0 Then Items.AddRange(GetToolStripItemList(user, saup, chart, ymd, weibgu, yuhyung, jinchal, signAuto).ToArray())
            Show(Cursor.Position)
        End Sub

        ''' <summary>Same list as a menu at the mouse, for a plain button click.</summary>
        Public Sub ShowFormList(user As userRecord, chart As String, ymd As String, weibgu As String)
            Dim saup As String = ""
            Items.Clear()
            Items.AddRange(GetToolStripItemList(user, saup, chart, ymd, weibgu, "", "", "").ToArray())
            Show(Cursor.Position)
        End Sub
    End Class
End Namespace
