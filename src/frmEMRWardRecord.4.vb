' Routes the ward record window's tab pages to the child record forms it hosts. wardRecordLoad
' reads the selected main tab, and for nursing records the sub-tab. It pushes the current patient
' fields from Gan into that page's form, then asks the form to search. Tab and combo handlers act
' only while FormLoad is True, which also lets wardRecordLoad change a tab without re-entering
' itself. The station and ward combos feed MSearch, which refreshes frmJd_ib, and the window
' layout is saved to or cleared from application settings.
Imports ComPublic
Imports ComPublic.mods
Imports cspModels
Imports cspModels.PubTypes
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports cspModCommon.modCommon
Imports DevComponents.DotNetBar

Partial Public Class frmEMRWardRecord
    Inherits Global.DevComponents.DotNetBar.OfficeForm
    Implements IPublicMainBy, IPublicMainSchedule

    ''' <summary>
    ''' Chooses the child form by the visible caption text of the selected tab, so a caption that
    ''' matches no Case loads nothing, and renaming a caption silently disconnects its page. Only
    ''' the selected page is refreshed.
    ''' </summary>
    Private Sub wardRecordLoad()

        Select Case sTab_main.SelectedTab.Text
            Case "간호기록지"

                Select Case stab_Ns.SelectedTab.Text
                    Case "간호기록"
                        ' FormLoad is cleared around this programmatic tab change so
                        ' stab_Ns_SelectedTabChanged skips its wardRecordLoad call; it must be set
                        ' back to True, or every FormLoad-guarded handler on the form stops
                        ' responding.
                        FormLoad = False
                        stab_Ns.SelectedTab = stabiNs
                        FormLoad = True

                        ' Patient fields from Gan and the sign settings are handed over before
                        ' mSearch is called, and this runs on every load of the page.
                        frmNurseRecord.Environment_Setting(False, mUsrR, EMRSIGN, EMRSignFile,
                                                           EMRSignAuto, com_nShift, Gan.Saup, "1",
                                                           Gan.Chart, Gan.Suname, Gan.Yuhyung, Gan.Ymd,
                                                           Gan.Jinchal, Gan.Sex, Gan.Nai, Gan.Ibymd,
                                                           Gan.Teymd, Gan.bsCode, Gan.Jumin, frmJd_ib)

                        frmNurseRecord.mSearch()
                    Case "점검기록"
                        '점검기록
                        frmNsDRG.mCancel()
                End Select

            Case "투약주사기록지"

                frmMedication.Environment_Setting(False, mUsrR, Gan.Saup, Gan.Chart, Gan.Suname, Gan.Yuhyung, Gan.Jinchal, Gan.Ymd,
                                                  Gan.Ibymd, Gan.bsCode, Gan.Teymd)

                frmMedication.mSearch()

            Case "Vital Sign"
                frmVital.Environment_Setting(mUsrR, EMRSIGN, EMRSignAuto, Gan.Saup, Gan.Ymd, Gan.Chart, Gan.Suname, Gan.Yuhyung, Gan.Jinchal, Gan.Ibymd, Gan.bsCode, Gan.Nai, Gan.Sex, PGNAME)

                frmVital.mSearch(True)
            Case "간호및처치"
                ' The 간호및처치 and 임상관찰 pages get no setup call here, so their mSearch works with
                ' whatever state those forms already hold.
                frmTreatment.mSearch()
            Case "임상관찰"
                frmTPR.mSearch()
            Case "한방투약기록지"
                ' Same argument list as the 투약주사기록지 page, except the first argument is True
                ' instead of False.
                frmHMedication.Environment_Setting(True, mUsrR, Gan.Saup, Gan.Chart, Gan.Suname, Gan.Yuhyung, Gan.Jinchal, Gan.Ymd,
                                                  Gan.Ibymd, Gan.bsCode, Gan.Teymd)

                frmHMedication.mSearch()
            Case "한방간호및처치"
                frmHTreatment.mSearch()

            Case "I/O Sheet"
                frmIOSheet.Environment_Setting(mUsrR, Gan.Saup, Gan.Ymd, Gan.Chart, Gan.Suname, Gan.Yuhyung,
                                               Gan.Jinchal, Gan.Ibymd, Gan.bsCode, Gan.Nai, Gan.Sex, PGNAME)
                frmIOSheet.mSearch()
            Case "인슐린"

                ' The insulin page uses FirstSetting and ListLoad rather than the
                ' Environment_Setting and mSearch pair the other pages use.
                frmInsulinData.FirstSetting(mUsrR, Gan.Saup, Gan.Chart, Gan.Ymd, Gan.Suname, Gan.Yuhyung,
                                        Gan.Jinchal, Gan.Ibymd, Gan.bsCode, Gan.Nai, Gan.Sex, EMRSIGN, EMRSignAuto, EMRSignFile)
                frmInsulinData.ListLoad()

        End Select

    End Sub

    ''' <summary>
    ''' Each toolbar button's MouseEnter handler below moves keyboard focus to the form itself when
    ''' the pointer reaches the button.
    ''' </summary>
    Private Sub btn_mSave_MouseEnter(sender As Object, e As EventArgs) Handles btn_mSave.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mDelete_MouseEnter(sender As Object, e As EventArgs) Handles btn_mDelete.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mCancel_MouseEnter(sender As Object, e As EventArgs) Handles btn_mCancel.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mPrint_MouseEnter(sender As Object, e As EventArgs) Handles btn_mPrint.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mCode_MouseEnter(sender As Object, e As EventArgs) Handles btn_mCode.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mBatch_MouseEnter(sender As Object, e As EventArgs) Handles btn_mBatch.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mStatistics_MouseEnter(sender As Object, e As EventArgs) Handles btn_mStatistics.MouseEnter
        Me.Focus()
    End Sub

    Private Sub btn_mExit_MouseEnter(sender As Object, e As EventArgs) Handles btn_mExit.MouseEnter
        Me.Focus()
    End Sub

    ''' <summary>
    ''' Switching on shows the nurse code panel and reloads its list with empty filter strings every
    ''' time; switching off only hides the panel.
    ''' </summary>
    Private Sub swbNurseCode_ValueChanged(sender As Object, e As EventArgs) Handles swbNurseCode.ValueChanged
        If swbNurseCode.Value Then
            pnlNurseCode.Visible = True
            frmNuresCode.nurseSoLoad(False, "", "")
        Else
            pnlNurseCode.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Both Read_Nurse overloads forward to frmNurseRecord: the one-string form goes to CodeRecord
    ''' and the two-string form to CodeRecord2.
    ''' </summary>
    Public Sub Read_Nurse(chk As String, nurseString As String) Implements IPublicMainBy.Read_Nurse
        frmNurseRecord.CodeRecord(chk, nurseString)
    End Sub

    Public Sub Read_Nurse(chk As String, nurseString1 As String, nurseString2 As String) Implements IPublicMainBy.Read_Nurse

        frmNurseRecord.CodeRecord2(chk, nurseString1, nurseString2)
    End Sub

    ''' <summary>
    ''' Enables or disables the editing toolbar buttons as a group; btn_mExit is not touched, so it
    ''' keeps its current state.
    ''' </summary>
    Public Sub ButtonEnabled(TF As Boolean)
        btn_mSave.Enabled = TF
        btn_mCancel.Enabled = TF
        btn_mPrint.Enabled = TF
        btn_mSave.Enabled = TF
        btn_mCode.Enabled = TF
        btn_mDelete.Enabled = TF
        btn_mBatch.Enabled = TF
        btn_mStatistics.Enabled = TF
    End Sub

    Private Sub stab_Ns_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles stab_Ns.SelectedTabChanged
        If FormLoad Then
            wardRecordLoad()
        End If
    End Sub

    Private Sub btnCC_Click(sender As Object, e As EventArgs) Handles btnCC.Click
        frmNurseRecord.CC_Kicho()
    End Sub

    ''' <summary>
    ''' A shift change recolors frmJd_ib for the date in Gan.Ymd, but only once FormLoad is True.
    ''' </summary>
    Private Sub com_nShift_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_nShift.SelectedIndexChanged
        If FormLoad Then
            frmJd_ib.SetColor_BsDataExists(Gan.Ymd)
        End If
    End Sub

    ''' <summary>
    ''' Holds patient and admission details, all as strings; its field names match the fields read
    ''' from Gan throughout this form.
    ''' </summary>
    Public Structure GanhoRec

        Public Saup As String
        Public Chart As String
        Public Suname As String
        Public Ibymd As String
        Public bsCode As String
        Public Ymd As String
        Public Yuhyung As String
        Public Jinchal As String
        Public Jumin As String
        Public Sex As String
        Public Nai As String
        Public nShift As String
        Public Teymd As String
        Public Kwamok As String
        Public Fymd As String
        Public Station As String
    End Structure

    ''' <summary>
    ''' Always returns False and does nothing with the record passed in.
    ''' </summary>
    Public Function Read_HistoryToNurse(ddR As ddRecord) As Boolean Implements IPublicMainBy.Read_HistoryToNurse
        Return False
    End Function


    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If FormLoad = False Then Exit Sub

        ' The station is stored in Gan before cmbWard is rebuilt for it, so MSearch reads the new
        ' station.
        Gan.Station = com_bydong.SelectedValue

        modEMRWardRecord.MCombox_Bsbase_sub(Me.cmbWard, com_bydong.SelectedValue)

        MSearch()

    End Sub

    Private Sub cmbWard_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbWard.SelectedValueChanged
        If FormLoad = False Then Exit Sub
        MSearch()
    End Sub

    Private Sub MSearch()

        Dim Ward As String
        Ward = cmbWard.SelectedValue

        ' A ward value of "00" is sent to frmJd_ib.mSearch as an empty string; any other value is
        ' passed unchanged.
        If Ward = "00" Then Ward = ""

        frmJd_ib.mSearch(Gan.Chart, Gan.Station, Ward)

    End Sub

    Private Sub btnDispSave_Click(sender As Object, e As EventArgs) Handles btnDispSave.Click
        ControlsSave()
        Msg("화면을 저장하였습니다. 재접속 시 적용됩니다!!", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub btnDispReset_Click(sender As Object, e As EventArgs) Handles btnDispReset.Click
        ControlsReset()
        Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다!!", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub ControlsSave()
        ' A fresh settings object is filled with the form's control sizes and saved; the message
        ' tells the user the layout applies on the next session.
        With New My.MySettings
            ControlsSize_MakeCollection(Me, .EMRWardRecord_MainSetting)

            .Save()
        End With
    End Sub
    Private Sub ControlsReset()
        With New My.MySettings
            ' Clearing the stored collection makes ControlsLoad fall back to the default window
            ' size.
            .EMRWardRecord_MainSetting = Nothing
            .Save()
        End With
    End Sub

    Private Sub ControlsLoad()
        With New My.MySettings
            ControlsSize_Load(Me, .EMRWardRecord_MainSetting)
            ' With no saved layout, the window opens at 1280 by 900 pixels.
            If .EMRWardRecord_MainSetting Is Nothing Then
                Me.Size = New Drawing.Size(1280, 900)
            End If
        End With
    End Sub

    Private Sub txt_chart_TextChanged(sender As Object, e As EventArgs) Handles txt_chart.TextChanged
        ' Runs only when 수납마감 is in use and the user's Part is "8". A non-empty message from
        ' GetCheckMsg for the chart, the selected date and the admission date disables save,
        ' delete and the shared buttons; an empty message re-enables them. For other users, button
        ' states are left unchanged.
        If BaseListR.수납마감.사용 = True Then
            If mUsrR.Part = "8" Then
                If PStatusData.GetCheckMsg(mUsrR, Gan.Saup, Gan.Chart, "1", Me.dt_ymd.Value.ToString("yyyyMMdd"),
                                                                       Gan.Ibymd) <> "" Then
                    btn_mSave.Enabled = False
                    btn_mDelete.Enabled = False
                    ComPublicsBtnEnable(False)
                    Exit Sub
                Else
                    btn_mSave.Enabled = True
                    btn_mDelete.Enabled = True
                    ComPublicsBtnEnable(True)
                End If
            End If
        End If
    End Sub

End Class
