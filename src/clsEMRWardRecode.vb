' Opens ward-record and nursing windows for callers outside this class. Most launchers first check
' a permission through authReadFromID or an open-window check through FormActing. They then copy
' the caller's signature settings into the shared modEMRWardRecord fields, build the form, fill
' its properties and show it. The shared fields are written before the form is constructed, so
' each launch overwrites the values left by the previous one. A calendar date passed as CalYmd
' reaches a form only when the 병동_새창당력일자적용 setting is on. ComboSet_Sil is a standalone shared
' helper that fills a combo box with room values from the bs table.
Option Strict Off
Option Explicit On
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports cspModCommon
Imports cspModCommon.modCommon

''' <summary>
''' The class keeps no state of its own. Everything a launcher receives goes either to the new form
''' or to the modEMRWardRecord fields.
''' </summary>
Public Class clsEMRWardRecode
    ''' <summary>
    ''' Opens the ward record form for one patient. When Chart is empty, none of the patient fields
    ''' are set, and the form opens with only the user, signature and Hanbang values.
    ''' </summary>
    Public Sub GanhoApp(ByVal Saup As String, ByVal Chart As String, ByVal Suname As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal Ibymd As String, ByVal bsCode As String, ByVal Teymd As String, ByVal Sex As String, ByVal Age As String, ByVal Kwamok As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSIGNFile As String = "", Optional ByVal tappPath As String = "", Optional ByVal certID As String = "", Optional ByVal certPass As String = "", Optional ByVal certDN As String = "", Optional ByVal certIndex As Integer = 0, Optional ByVal certYes As Boolean = False, Optional ByVal certLib As Object = Nothing, Optional ByVal CalYmd As String = "")
        ' A denied user returns here before any shared signature field is touched, so a failed
        ' launch leaves the previous values in place.
        If modCommon.authReadFromID(tUsrR, "병동기록지") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSIGNFile
        Dim f As New frmEMRWardRecord
        f.Hanbang = Han
        f.mUsrR = tUsrR
        ' These values are read back from the module fields just assigned, so the form and the
        ' module hold the same signature settings.
        f.EMRSIGN = modEMRWardRecord.EMRSIGN
        f.EMRSignFile = tEMRSIGNFile
        f.EMRSignAuto = modEMRWardRecord.EMRSignAuto
        If Chart <> "" Then
            f.Gan.Saup = Saup
            f.Gan.Chart = Chart
            f.Gan.Suname = Suname
            f.Gan.Yuhyung = Yuhyung
            f.Gan.Jinchal = Jinchal
            f.Gan.Ymd = Ymd
            f.Gan.Ibymd = Ibymd
            ' The stored admission date becomes whatever FymdSeek returns for this chart and the
            ' given date. It replaces the raw Ibymd written on the line above.
            f.Gan.Ibymd = frmEMRWardRecord.FymdSeek(Chart, Ibymd)
            f.Gan.bsCode = bsCode
            f.Gan.Teymd = Teymd
            f.Gan.Sex = Sex
            f.Gan.Nai = Age
            f.Gan.Kwamok = Kwamok
            ' Without the setting, or with an empty CalYmd, the form keeps its own CalYmd value.
            If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
                f.CalYmd = CalYmd
            End If
        End If
        ' IB_Information runs only after every Gan field and CalYmd are assigned, so anything it
        ' reads from them is already filled in.
        f.IB_Information()
        f.Show()
        ' This clears only the local reference. A form opened with Show stays open and listed in
        ' Application.OpenForms.
        f = Nothing
    End Sub

    ''' <summary>
    ''' The calendar date given to the form comes from Ymd here, not from CalYmd; the CalYmd
    ''' parameter is not read in this method.
    ''' </summary>
    Public Sub WorkList(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal Ymd As String, ByVal saup As String, ByVal jinchal As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "Work List") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile
        Dim f As New frmWorkList
        f.Hanbang = Han
        f.mUsrR = tUsrR
        If Ymd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = Ymd
        End If
        f.Environment_Setting()
        ' The text is set after Environment_Setting runs. With saup "01", the combo shows "01
        ' 사업자".
        f.com_saup.Text = saup & " 사업자"
        f.Show()
        f = Nothing
    End Sub

    ''' <summary>
    ''' Instead of a permission check, this launcher exits when FormActing reports True for
    ''' frmKardex. That exit happens before any shared field is written.
    ''' </summary>
    Public Sub EMRKardex(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal saup As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal chart As String = Nothing, Optional ByVal CalYmd As String = "")
        If modCommon.FormActing("frmKardex", True) Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' TableCreate is called for kardex, kardexlog and po in the WSREC.DBDir database before
        ' the form exists. This puts it ahead of any query made by the constructor or by
        ' LoadChartFromList.
        TableCreate(modCommon.myCon, New List(Of cspVarSetup.clsVarSetup.CreateTableRecord) From {
            New cspVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "kardex"),
            New cspVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "kardexlog"),
            New cspVarSetup.clsVarSetup.CreateTableRecord(WSREC.DBDir, "po")})

        ' The date goes to the constructor rather than a property. An empty string is passed when
        ' CalYmd is blank or the setting is off.
        Dim calYmdStr As String = ""
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            calYmdStr = CalYmd
        End If

        Dim f As New frmKardex(calYmdStr)

        f.Hanbang = Han
        f.mUsrR = tUsrR
        f.Show()
        ' The chart is loaded after Show, so the window is already visible when LoadChartFromList
        ' runs. chart defaults to Nothing when the caller omits it.
        f.LoadChartFromList(chart)
    End Sub

    Public Sub BatchBST(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal SAUP As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal Bu As String = "", Optional ByVal sBu As String = "", Optional ByVal Han As Boolean = False, Optional ByVal tappPath As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "병동별BST결과등록") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchBST
        f.mUsrR = tUsrR
        f.Hanbang = Han
        f.Environment_Setting()
        ' CalYmd is assigned after Environment_Setting here. Code inside Environment_Setting
        ' therefore sees the form's earlier CalYmd value, not this one.
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If
        f.Show()
        f = Nothing
    End Sub

    ''' <summary>
    ''' No permission check is made, and this method never calls Show itself; everything after
    ''' construction is left to FirstSetting.
    ''' </summary>
    Public Sub Acting(ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord, ByVal Hanbang As Boolean, ByVal Saup As String, ByVal Chart As String, Optional ByVal ToyakJusa As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' A business number outside 1–4 (for example "" or "0", since Val gives 0) is replaced by
        ' scanning WKSREC(1) to WKSREC(4). For Hanbang, the first entry with kSetup11 = "Y" is
        ' chosen. Otherwise, the first entry whose kSetup11 is not "Y" is chosen. If no entry
        ' qualifies, Saup keeps its original value.
        If Val(Saup) < 1 Or Val(Saup) > 4 Then
            For i As Integer = 1 To 4
                ' Within a Hanbang pass, every iteration either continues or exits, so the check
                ' below is reached only when Hanbang is False.
                If Hanbang = True Then
                    If WKSREC(i).kSetup11 <> "Y" Then
                        Continue For
                    Else
                        ' Format pads the index to two digits. With kSetup11 values
                        ' "N","Y","N","N", Hanbang yields "02", while the non-Hanbang path yields
                        ' "01".
                        Saup = Format(i, "00")
                        Exit For
                    End If
                End If

                If WKSREC(i).kSetup11 <> "Y" Then
                    Saup = Format(i, "00")
                    Exit For
                End If
            Next i
        End If
        Dim calYmdStr As String = ""
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            calYmdStr = CalYmd
        End If

        Dim f As New frmActing(calYmdStr)
        f.mUsrR = tUsrR
        f.Hanbang = Hanbang
        f.Saup = Saup
        ' FirstSetting receives the chart and the ToyakJusa flag only after the user, Hanbang and
        ' the resolved Saup are stored on the form.
        f.FirstSetting(Chart, ToyakJusa)
    End Sub

    Public Sub Pickup(ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord, ByVal Hanbang As Boolean, ByVal Saup As String, ByVal Chart As String, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile
        Dim i As Integer
        ' This uses the same Saup fallback as Acting: Hanbang picks the first entry with kSetup11
        ' = "Y", and any other call picks the first entry whose kSetup11 is not "Y".
        If Val(Saup) < 1 Or Val(Saup) > 4 Then
            For i = 1 To 4
                If Hanbang = True Then
                    If WKSREC(i).kSetup11 <> "Y" Then
                        Continue For
                    Else
                        Saup = Format(i, "00")
                        Exit For
                    End If
                End If

                If WKSREC(i).kSetup11 <> "Y" Then
                    Saup = Format(i, "00")
                    Exit For
                End If
            Next
        End If

        Dim calYmdStr As String = ""
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            calYmdStr = CalYmd
        End If

        Dim f As New frmPickup(calYmdStr)
        f.CurrentUser = tUsrR
        f.Hanbang = Hanbang
        f.Saup = Saup
        ' A chart such as "000123" is displayed as "000123 (", then the name returned by
        ' sunameSeek, then ")".
        If Chart <> "" Then
            f.txtChart.Text = Chart & " (" & sunameSeek(Chart) & ")"
        End If
        ' FirstSetting runs after the chart text is filled, so that text is already present when
        ' it runs.
        f.FirstSetting()
        f.Show()
        f = Nothing
    End Sub

    Public Sub BatchPickup(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal saup As String, ByVal chart As String, ByVal jinchal As String, ByVal bysill As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchPickup
        f.mUsrR = tUsrR
        f.Hanbang = Han

        ' The chart fields are set after Environment_Setting. An empty chart checks chk_ChartAll
        ' and leaves the chart and name boxes untouched.
        f.Environment_Setting()
        If chart = "" Then
            f.chk_ChartAll.Checked = True
        Else
            f.chk_ChartAll.Checked = False
            f.txt_chart.Text = chart
            f.txt_suName.Text = sunameSeek(chart)
        End If
        f.Show()
        f = Nothing
    End Sub

    ''' <summary>
    ''' There is no permission check and no calendar date. The chart text is assigned even when it
    ''' is empty.
    ''' </summary>
    Public Sub BatchActing(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal saup As String, ByVal chart As String, ByVal jinchal As String, ByVal bysill As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal ToyakRecord As Boolean = False, Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchActing
        f.Hanbang = Han
        f.CurrentUser = tUsrR
        f.txt_chart.Text = chart
        f.ToyakRecord = ToyakRecord

        ' BringToFront is called before the form is shown; the Show call follows.
        f.BringToFront()
        f.Show()
    End Sub

    ''' <summary>
    ''' Weibgu chooses the radio button. "2" selects rb_Weibgu2, and any other value, including "",
    ''' selects rb_Weibgu1.
    ''' </summary>
    Public Sub dementiaResultList(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal Weibgu As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal onlyList As Boolean = False, Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "치매검사결과등록") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchDementiaResult
        f.Hanbang = Han
        f._currentUser = tUsrR
        If Weibgu = "2" Then
            f.rb_Weibgu2.Checked = True
        Else
            f.rb_Weibgu1.Checked = True
        End If
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If

        ' Environment_Setting(False) runs after the radio choice and CalYmd are set, so it starts
        ' with both already in place.
        f.Environment_Setting(False)
        f.Show()
        f = Nothing
    End Sub


    Public Sub NsNHApp(ByVal wSuRec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal HAN As Boolean = False,
                            Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "간호력(정신과)") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' The only thing this form receives before Environment_Setting is the current user; HAN
        ' and CalYmd are not applied to it.
        Dim f As New WardRecordForm

        f.CurrentUser = tUsrR

        f.Environment_Setting()

        f.Show()
    End Sub

    Public Sub NsApp(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal HAN As Boolean = False,
                     Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal Chart As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "입퇴원간호기록지") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile
        Dim calymdstr As String = ""
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            calymdstr = CalYmd
        End If

        ' The date is fixed in the constructor, and Chart is assigned only when non-empty.
        Dim f As New frmIbteyNsRecord(calymdstr)
        If Chart <> "" Then f.Chart = Chart
        ' The controller receives the form and the user in its constructor. ctl is not used again
        ' in this method.
        Dim ctl As New Controller.입퇴원간호기록지.IbteController(f, tUsrR)
        f.Show()
    End Sub

    Public Sub PainList(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, ByVal Saup As String, ByVal Chart As String, ByVal Suname As String, ByVal Ibymd As String, ByVal bsCode As String, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.authReadFromID(tUsrR, "통증") = False Then Exit Sub
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' The patient identity arrives as separate arguments and is copied field by field onto the
        ' form. No lookup is made here.
        Dim f As New frmPainList
        f.mUsrR = tUsrR
        f.Saup = Saup
        f.Chart = Chart
        f.Suname = Suname
        f.IbYmd = Ibymd
        f.BsCode = bsCode
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If
        f.Show()
        f = Nothing
    End Sub

    Public Sub BatchInsulin(ByVal tCon As MySqlConnection, ByVal sRec As cspVarSetup.clsVarSetup.SuRec, ByVal KSRec() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tUser As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal tHanbang As Boolean = False, Optional ByVal callProgram As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' The form is constructed before the open-window check. When FormActing("frmBatchInsulin")
        ' returns True, the new instance is closed without being shown, and the signature fields
        ' stay written.
        Dim tfrmBatchInsulin As New frmInsulin
        If modCommon.FormActing("frmBatchInsulin") = True Then
            tfrmBatchInsulin.Close()
            Exit Sub
        End If

        With tfrmBatchInsulin
            .WRUsrR = tUser
            .Environment_Setting()
            If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
                .CalYmd = CalYmd
            End If

            .Show()
        End With
    End Sub

    Public Sub BatchNursingRecord(ByVal tCon As MySqlConnection, ByVal sRec As cspVarSetup.clsVarSetup.SuRec, ByVal KSRec() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal Han As Boolean = False, Optional ByVal callProgram As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")

        If modCommon.authReadFromID(tUsrR, "병동기록지") = False Then Exit Sub
        Dim fm As Form
        ' Application.OpenForms returns Nothing when no form by that name is open. Otherwise the
        ' existing window is closed first, so a second call replaces it instead of opening a
        ' duplicate.
        fm = Application.OpenForms("frmBatchNursingRecord")
        If Not fm Is Nothing Then fm.Close()
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchNursingRecord
        f.Hanbang = Han
        f.mUsrR = tUsrR
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If

        f.Show()
        f = Nothing
    End Sub

    Public Sub BatchVitalSign(ByVal tCon As MySqlConnection, ByVal sRec As cspVarSetup.clsVarSetup.SuRec, ByVal KSRec() As cspVarSetup.clsVarSetup.KwaSuRec, Optional ByVal tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal Han As Boolean = False, Optional ByVal callProgram As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        Dim fm As Form
        If modCommon.authReadFromID(tUsrR, "병동기록지") = False Then Exit Sub
        ' Same replacement as in BatchNursingRecord, except the old window is also disposed after
        ' it closes.
        fm = Application.OpenForms("frmBatchVitalSign")
        If Not fm Is Nothing Then
            fm.Close()
            fm.Dispose()
        End If

        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchVitalSign
        f.mUsrR = tUsrR
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If

        f.Show()
        f = Nothing
    End Sub

    Public Sub nsStatistics(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUser As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal Han As Boolean = False, Optional ByVal CalYmd As String = "")
        ' The form is created before FormActing is consulted, and an unused instance is closed.
        ' This launcher sets no signature fields.
        Dim tfrmTongNs As New frmTongNs
        If modCommon.FormActing("frmTongNs") = True Then
            tfrmTongNs.Close()
            Exit Sub
        End If

        With tfrmTongNs
            .Hanbang = Han
            .mUsrR = tUser
            ' Here CalYmd is assigned before Environment_Setting, so the setup code sees the
            ' caller's date.
            If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
                .CalYmd = CalYmd
            End If
            .Environment_Setting()
            .Show()
        End With
    End Sub

    Public Sub NtpCode(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUser As cspVarSetup.clsVarSetup.userRecord = Nothing, Optional ByVal tappPath As String = "", Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        ' The form receives only the user. The signature fields above are the only other state
        ' this call changes.
        Dim tfrm As New frmNtpCode
        tfrm.mUsrR = tUser
        tfrm.Show()
    End Sub


    ''' <summary>
    ''' Every argument is required. IbYmd becomes AdmissionYmd and Bs becomes WardCode on the form.
    ''' </summary>
    Public Sub CatheterMng(ByVal tCon As MySqlConnection, ByVal tUser As cspVarSetup.clsVarSetup.userRecord, ByVal Chart As String, ByVal IbYmd As String, ByVal Bs As String, ByVal Saup As String, ByVal Weibgu As String, ByVal Yuhyung As String, ByVal Jinchal As String)
        ' The catheterlist table is passed to TableCreate before the form is constructed, using
        ' the overload that takes a separate empty string argument.
        TableCreate(modCommon.myCon, "", WSREC.DBDir, "catheterlist")
        Dim tfrm As New frmCatheterMng

        tfrm.CurrentUser = tUser
        tfrm.Chart = Chart
        tfrm.AdmissionYmd = IbYmd
        tfrm.WardCode = Bs
        tfrm.Weibgu = Weibgu
        tfrm.Yuhyung = Yuhyung
        tfrm.Saup = Saup
        tfrm.Jinchal = Jinchal
        tfrm.Show()
    End Sub

    Public Sub MixPrint(ByVal wSurec As cspVarSetup.clsVarSetup.SuRec, ByVal tCon As MySqlConnection, Optional ByVal tUser As cspVarSetup.clsVarSetup.userRecord = Nothing,
                    Optional ByVal Chart As String = "", Optional ByVal Weibgu As String = "", Optional ByVal pgName As String = "",
                    Optional ByVal Han As Boolean = False, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "",
                    Optional ByVal tEMRSignFile As String = "", Optional ByVal JusaYmd As String = "")

        ' When FormActing reports True for frmMixPrint, nothing else happens. The permission check
        ' and form creation run only on the Else branch.
        If modCommon.FormActing("frmMixPrint", True) = True Then
        Else
            If modCommon.authReadFromID(tUser, "수액바코드출력") = False Then Exit Sub

            Dim frmMix As New frmMixPrint

            With frmMix
                .Hanbang = Han
                ' VisitKind is "2" only for Weibgu "2". Every other value, including "", maps to
                ' "1".
                .VisitKind = If(Weibgu = "2", "2", "1")
                .PgName = pgName
                .CurrentUser = tUser
                If Chart <> "" Then
                    .txtChart.Text = Chart & " (" & sunameSeek(Chart) & ")"
                    ' An 8-character JusaYmd is read with Val and formatted with the mask
                    ' "0000-00-00", so yyyymmdd becomes yyyy-mm-dd before CDate. Any other length
                    ' uses the current date. dtiSymd is set only when a chart is given.
                    If JusaYmd <> "" And JusaYmd.Length = 8 Then
                        .dtiSymd.Value = CDate(Format(Val(JusaYmd), "0000-00-00"))
                    Else
                        .dtiSymd.Value = Date.Now
                    End If
                End If
                .FirstSetting()
                .Show()
            End With
        End If
    End Sub

    Public Sub NsPsyShow(ByVal tUser As cspVarSetup.clsVarSetup.userRecord, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "", Optional ByVal CalYmd As String = "")
        If modCommon.FormActing("frmBatchNsPsy", True) = True Then
            Exit Sub
        End If

        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmBatchNsPsy
        f.WRUsrR = tUser
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then
            f.CalYmd = CalYmd
        End If
        f.firstSetting()
        ' ShowDialog blocks, so this call returns only after the user closes the window. The form
        ' is then disposed.
        f.ShowDialog()
        f.Dispose()
        f = Nothing
    End Sub

    Public Sub NsDRGShow(ByVal Chart As String, ByVal tUser As cspVarSetup.clsVarSetup.userRecord, Optional ByVal tEMRSIGN As Integer = 0, Optional ByVal tEMRSignAuto As String = "", Optional ByVal tEMRSignFile As String = "")
        ' A blank or whitespace-only chart shows a message and returns before any other check or
        ' shared-field write.
        If Trim(Chart) = "" Then
            modCommon.Msg("환자를 선택하세요!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If modCommon.FormActing("frmNsDRG", True) = True Then
            Exit Sub
        End If

        modEMRWardRecord.EMRSIGN = tEMRSIGN
        modEMRWardRecord.EMRSignAuto = tEMRSignAuto
        modEMRWardRecord.EMRSignFile = tEMRSignFile

        Dim f As New frmNsDRG
        f.mUsrR = tUser
        f.FirstLoad(Chart)
        ' The window is modal, like NsPsyShow, and is disposed once it closes.
        f.ShowDialog()
        f.Dispose()
    End Sub

#Region " 검사결과 읽어 오기 "
    ''' <summary>
    ''' The default #12:00:00 AM# marks "no date given". It is replaced below unless CalYmd or the
    ''' caller supplied a real date.
    ''' </summary>
    Public Sub GumsaResultReadLoad(tUsrR As cspVarSetup.clsVarSetup.userRecord, Optional tDate As Date = #12:00:00 AM#, Optional CalYmd As String = "")
        Dim f As New frmGumsaResultRead
        f.mUsrR = tUsrR

        ' CalYmd, when allowed, overrides tDate and is converted with CDate. The sentinel check
        ' below then applies only to the value that results.
        If CalYmd <> "" AndAlso SettingsBool.병동_새창당력일자적용 Then tDate = CDate(CalYmd)
        If tDate = #12:00:00 AM# Then
            tDate = System.DateTime.Now
        End If

        f.FirstSetting(tDate)
        f.Show()
    End Sub
#End Region

    ''' <summary>
    ''' Fills the combo with distinct room values from bs.bs_sil and restores the earlier selection
    ''' when there was one. A given ward takes precedence over station, and with neither, all rooms
    ''' are listed.
    ''' </summary>
    Public Shared Sub ComboSet_Sil(cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, Optional station As String = Nothing, Optional ward As String = Nothing)
        ' The selected value is captured before Items.Clear, because clearing removes the
        ' selection.
        Dim beforeVal As String = csCombo.SelectedValue(cmb)
        Dim wards As List(Of String) = Nothing
        cmb.Items.Clear()

        ' In Visual Basic, a string compared with Nothing is treated as "", so an empty ward or
        ' station counts as not given.
        If ward <> Nothing Then
            wards = New List(Of String)
            wards.Add(ward)
        ElseIf station <> Nothing Then
            wards = clsIt.getWards(station)
        End If

        ' The list starts with "", so the combo always offers a blank entry. After sorting, that
        ' entry comes first.
        Dim sils As New List(Of String) From {""}
        Dim sql As String = "
SELECT bs_sil FROM bs"
        ' When there are no wards, or the ward list is empty, no WHERE clause is added and every
        ' room in bs is read.
        If wards IsNot Nothing AndAlso wards.Count > 0 Then
            ' Each ward is escaped with MySqlHelper.EscapeString, with Nothing treated as "". The
            ' values are then joined, so wards A and B produce WHERE bs_dong IN ('A','B').
            sql &= String.Format("
WHERE bs_dong IN ('{0}')", String.Join("','", wards.Select(Function(w) MySqlHelper.EscapeString(If(w, ""))).ToArray))
        End If
        Dim dt As DataTable = My_SELECT(modCommon.myCon, sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each r As DataRow In dt.Rows
                sils.Add(CStr(r.Item("bs_sil")))
            Next
        End If
        dt.Dispose()
        ' Distinct removes rooms shared by several wards. Sort compares text, so "10" is placed
        ' before "2".
        sils = sils.Distinct.ToList
        sils.Sort()
        sils.ForEach(Sub(sil)
                         ' The display text drops leading zeros through Val while the stored value
                         ' stays unchanged. For example, "0305" shows as "305호" but keeps "0305"
                         ' as its value, and the blank item stays blank.
                         csCombo.ItemsAdd(cmb, If(sil = "", "", Val(sil) & "호"), sil)
                     End Sub)

        ' Only a previously selected value is restored. Otherwise both the selection and the typed
        ' text are cleared.
        If beforeVal <> "" Then
            csCombo.SelectedValue(cmb) = beforeVal
        Else
            cmb.SelectedIndex = -1
            cmb.Text = ""
        End If
    End Sub

End Class
