' Saves, restores and resets a form's control layout in application settings, choosing the
' settings entry by the form's Name. Save, Load and Clear recognise the same four names. Any other
' name leaves the entries untouched, though Save and Clear still persist settings and show their
' message.
Imports cspModCommon

Public Class SizeController

    ''' <summary>
    ''' Each controller holds its own settings instance, and changes reach storage only through its
    ''' Save call.
    ''' </summary>
    Private mySet As New My.MySettings
    Private ReadOnly form As Form

    Public Sub New(form As Form)
        Me.form = form
    End Sub

    Public Sub Save()

        Select Case form.Name
            Case "frmActing"
                ' The form and its matching settings entry are handed to
                ' ControlsSize_MakeCollection before the settings are persisted below.
                modCommon.ControlsSize_MakeCollection(form, mySet.acting_size)
            Case "frmPickup"
                modCommon.ControlsSize_MakeCollection(form, mySet.pickup_size)
            Case "frmWorkList"
                modCommon.ControlsSize_MakeCollection(form, mySet.WorkList_Size)
            Case "frmKardex"
                modCommon.ControlsSize_MakeCollection(form, mySet.Size_Kardex)
        End Select

        mySet.Save()

        modCommon.Msg("화면을 저장하였습니다.", MessageBoxButtons.OK, MsgIcon.Information, "")
    End Sub

    Public Sub Load()
        Select Case form.Name
            Case "frmActing"
                modCommon.ControlsSize_Load(form, mySet.acting_size)
            Case "frmPickup"
                modCommon.ControlsSize_Load(form, mySet.pickup_size)
            Case "frmWorkList"
                modCommon.ControlsSize_Load(form, mySet.WorkList_Size)
            Case "frmKardex"
                modCommon.ControlsSize_Load(form, mySet.Size_Kardex)
        End Select
    End Sub

    Public Sub Clear()

        Select Case form.Name
            Case "frmActing"
                ' Only the stored entry is cleared; the form on screen keeps its current layout
                ' until its sizes are loaded again.
                mySet.acting_size = Nothing
            Case "frmPickup"
                mySet.pickup_size = Nothing
            Case "frmWorkList"
                mySet.WorkList_Size = Nothing
            Case "frmKardex"
                mySet.Size_Kardex = Nothing
        End Select

        mySet.Save()
        modCommon.Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, MsgIcon.Information, "")
    End Sub
End Class
