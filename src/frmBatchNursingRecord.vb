Imports cspModCommon
Imports cspModCommon.Cert
Imports ComPublic
Imports ComPublic.PublicFn
Imports cspModComSpread
Imports cspModComRecord
Imports cspModels
Imports cspCalculateStructure

''' <summary>
''' Batch nursing-record screen: mSearch fills spr_RecordList with one row per patient or saved
''' record for the chosen date, and the user types or picks nursing text for the selected rows.
''' mSave writes each filled row to ns as a new or updated record, and mDelete or the row delete
''' button marks records as discontinued. The embedded frmNurseCode calls back into this form
''' through the IPublicMainBy members, above all Read_Nurse.
''' </summary>
Public Class frmBatchNursingRecord
    Implements ComPublic.IPublicMainBy

    Private Property frmBatchNursingAdd As New frmBatchNursingAdd

    ''' <summary>
    ''' Set True only as the last step of Load. com_bydong_SelectedValueChanged checks it, so the
    ''' sub-ward combo is not refilled while Environment_Setting is still filling the combos during
    ''' load.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Passed to MCombox_Doctor and MCombox_Saup in Environment_Setting, which changes how those
    ''' combos are filled.
    ''' </summary>
    Friend Property Hanbang As Boolean = False Implements IPublicMainBy.Hanbang
    Public Property Weibgu As String = "1" Implements IPublicMainBy.Weibgu
    ''' <summary>
    ''' Current user. aInsert and aDelete must be "1" to save or delete. Part "8" turns on the
    ''' receipt-closing filter in mSearch. Part "9" lets the user delete records entered by others.
    ''' Bu "11" presets and locks the ward combo.
    ''' </summary>
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord = New cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Read by NursingAdd, which splits it on ChrW(0) or "/". It needs at least one separator so
    ''' that a second part exists.
    ''' </summary>
    Public Temp As String = ""
    ''' <summary>
    ''' Hosted inside pnlList by Load, with Public_Main pointing back to this form so that its
    ''' selections arrive through Read_Nurse.
    ''' </summary>
    Private frmNurseCode As New frmNurseCode(0, False)

    ''' <summary>
    ''' First character of WSREC.GanhoGubun. "1" selects single-content mode: the activity column is
    ''' hidden, Make_Neyong merges both texts into Neyong1, and Read_Nurse forces chk to "1".
    ''' </summary>
    Dim GanhoGubun As String
    ''' <summary>
    ''' Optional start date as yyyyMMdd digits, set before the form loads. When blank, Load uses
    ''' today.
    ''' </summary>
    Public CalYmd As String = ""

    Public Sub New()
        InitializeComponent()
        frmNurseCode = New frmNurseCode(0, False)
    End Sub

    Private Sub frmBatchNursingRecord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        GanhoGubun = Microsoft.VisualBasic.Left(WSREC.GanhoGubun, 1)
        ' In single-content mode the activity column is hidden and the problem column takes over
        ' its width and gets the combined header, matching the merge done by Make_Neyong.
        If GanhoGubun = "1" Then
            With spr_RecordList.Sheets(0)
                .Columns("간호활동").Visible = False
                .Columns("간호문제").Width += .Columns("간호활동").Width
                .ColumnHeader.Cells(0, .Columns("간호문제").Index).Value = "간호내용"
            End With


        End If

        ' Called before the form is sized and the combos are filled, so it applies to the form as
        ' designed.
        Call SpreadSetCursor(Me)

        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1280, 900)

        '화면 초기값 설정
        If CalYmd <> "" Then
            ' Val strips the text to a number and the "0000-00-00" mask inserts dashes between
            ' year, month and day, giving a string the picker can parse.
            dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            dt_sYmd.Value = DateTime.Now
        End If
        dt_STime.Value = DateTime.Now

        ' Must run before mSearch, because mSearch reads SelectedValue from the ward, sub-ward,
        ' group, business-site and room combos that this fills.
        Environment_Setting()

        ' A form can only be placed inside a panel's Controls after TopLevel is turned off. Fill
        ' docking and no border make it look like part of this screen.
        frmNurseCode.TopLevel = False
        frmNurseCode.Dock = System.Windows.Forms.DockStyle.Fill
        frmNurseCode.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Lets the picker call Read_Nurse on this form when the user chooses nursing text.
        frmNurseCode.Public_Main = Me
        pnlList.Controls.Add(frmNurseCode)
        frmNurseCode.Show()
        frmNurseCode.nurseSoLoad(False, "", "")


        '환자 List 담기
        Call mSearch()

        ' From here on, ward combo changes refill the sub-ward combo.
        FormLoadChk = True

    End Sub

    ''' <summary>
    ''' Two listing modes. When a batch time is chosen in com_hTime, it loads the saved ns records
    ''' for that date whose ns_etc1 equals the time; mSave stores the row time in ns_etc1. Otherwise
    ''' it lists inpatients active on the date as blank rows with auto 0. In both modes the column-0
    ''' Tag holds the row's record object and columns 9 and 16 hold auto and dup; save and delete
    ''' use these to tell new rows from saved ones.
    ''' </summary>
    Public Sub mSearch()

        Dim myDs As DataTable
        Dim SQL As String
        Dim pTime As String = Replace(com_hTime.Text, ":", "")
        Dim SDATE As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim bse As String = ""
        Dim strJinchal As String = CStr(com_group.SelectedValue)

        ' "00" in the group combo means all groups, so no group filter is added.
        If strJinchal = "00" Then strJinchal = ""

        With spr_RecordList.Sheets(0)
            ' Dropping all rows clears the previous listing and the old Tags before the rows are
            ' rebuilt.
            .RowCount = 0

            ' Without a batch time, the time picker is reset to the current clock. With one, the
            ' picker mirrors it, so a later save reuses that time: "09:30" becomes pTime "0930".
            If com_hTime.Text = "" Then
                dt_STime.Text = Format(DateTime.Now, "HH:mm")
                pTime = Replace(dt_STime.Text, ":", "")
            Else
                pTime = Replace(com_hTime.Text, ":", "")
                dt_STime.Text = com_hTime.Text
            End If

            ' Sub-ward "00" means the whole ward. Then stationSeek expands the ward code into the
            ' list used in the IN filter, and a ward value below 1 means no ward filter. Any other
            ' sub-ward value is used directly. bse goes into IN ( ... ) unchanged, so it must
            ' already be a SQL value list.
            If com_bydong2.SelectedValue = "00" Then
                If Val(com_bydong.SelectedValue) < 1 Then
                    bse = ""
                Else
                    bse = stationSeek(com_bydong.SelectedValue)
                End If
            Else
                bse = com_bydong2.SelectedValue
            End If

            If Trim(com_hTime.Text) <> "" Then '일괄입력건 경우
                SQL = " SELECT it_bscode, it_chart, it_suname, it_sex, it_birthday, it_ibymd, it_teymd, ch_yuhyung, it_jinchal, "
                SQL = SQL & " ns_auto, ns_dup, ns_neyong1, ns_neyong2, ns_nurse, ns_username, ns_saup, ns_time "
                SQL = SQL & " FROM it"
                SQL = SQL & "  LEFT OUTER JOIN ich ON it_auto = ich.ch_itauto"
                SQL = SQL & "  LEFT OUTER JOIN ns on it_chart = ns_chart "
                ' A patient qualifies when admitted on or before the date and the ich period
                ' covers it: started on or before, and with an end that is blank or not earlier.
                SQL = SQL & " WHERE it_ibymd <= '" & SDATE & "' "
                SQL = SQL & " AND ch_startymd <= '" & SDATE & "' "
                SQL = SQL & " AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '" & SDATE & "' )) "
                SQL = SQL & "  AND ns_ymd = '" & SDATE & "'"
                ' ns_dc '1' marks records discontinued by the delete path, so they never appear
                ' again.
                SQL = SQL & "  AND ns_dc <> '1' "
                If pTime <> "" Then
                    SQL = SQL & " AND ns_etc1 = '" & SqlStr(pTime, 0) & "' "
                End If
                ' The first two characters of the business-site combo text are the site code.
                ' Blank text means all sites.
                If Mid(com_saup.Text, 1, 2) <> "" Then
                    SQL = SQL & " AND ns_saup = '" & SqlStr(Mid(com_saup.Text, 1, 2), 0) & "'"
                End If
                If Trim(bse) <> "" Then
                    SQL = SQL & " AND LEFT(ns_bscode, 3) IN ( " & bse & " ) "
                End If
                ' The outer joins can repeat one ns row, once for each matching ich row; grouping
                ' by ns_auto keeps one grid row per record.
                SQL = SQL & " GROUP BY ns_auto "
                ' In single-content mode, several records of one patient list newest first.
                If rb_sort1.Checked = True Then
                    SQL = SQL & " ORDER BY ns_bscode ASC, ns_chart ASC " & IIf(GanhoGubun = "1", ", ns_auto DESC ", "")
                ElseIf rb_sort2.Checked = True Then
                    SQL = SQL & " ORDER BY ns_chart ASC, ns_ibymd ASC " & IIf(GanhoGubun = "1", ", ns_auto DESC ", "")
                ElseIf rb_sort3.Checked = True Then
                    SQL = SQL & " ORDER BY ns_suname ASC, ns_chart ASC, ns_ibymd ASC " & IIf(GanhoGubun = "1", ", ns_auto DESC ", "")
                End If
                myDs = My_SELECT(myCon, SQL, WSREC.DBDir)
                If myDs.Rows.Count > 0 Then
                    ' Rows are allocated for every fetched record before filtering. Records
                    ' skipped by the closing check do not advance i, so the next kept record takes
                    ' their row.
                    .RowCount = myDs.Rows.Count
                    ' Holds chart plus time of the previous row. Patient columns 0–4 are filled
                    ' only when this changes, so two records for one chart at one time show the
                    ' patient only on the first of them.
                    Dim ChartTime As String = ""

                    Dim i As Integer = 0
                    For Each DR As DataRow In myDs.Rows
                        ' The code reads years from the first three characters of the AgeCalculate
                        ' result and months from the fourth onward.
                        Dim strAge As String = AgeCalculate(Mtrim(dt_sYmd.Text), DR("it_birthday"))
                        Dim Month As String = Val(Mid(strAge, 4))

                        Dim AutoData As New NursingRecord
                        AutoData.Age = Val(Mid(strAge, 1, 3))
                        AutoData.Auto = DR("ns_auto")
                        AutoData.Dup = DR("ns_dup")
                        AutoData.Saup = Trim(DR("ns_saup") & "")
                        AutoData.Chart = Trim(DR("it_chart") & "")
                        AutoData.Suname = Trim(DR("it_suname") & "")
                        AutoData.Ibymd = Trim(DR("it_ibymd") & "")
                        AutoData.Teymd = Trim(DR("it_teymd") & "")
                        AutoData.Yuhyung = Trim(DR("ch_yuhyung") & "")
                        AutoData.bsCode = Trim(DR("it_bscode") & "")
                        AutoData.Jinchal = Trim(DR("it_jinchal") & "")
                        AutoData.Sex = Trim(DR("it_sex") & "")
                        AutoData.USERNAME = Trim(DR("ns_username") & "")
                        AutoData.Time = Trim(DR("ns_time") & "")
                        AutoData.Neyong1 = RTrim(DR("ns_neyong1") & "")
                        AutoData.Neyong2 = RTrim(DR("ns_neyong2") & "")
                        AutoData.Nurse = Trim(DR("ns_nurse") & "")

                        ''2019-04-18 수납마감 체크추가
                        If BaseListR.수납마감.사용 AndAlso mUsrR.Part = "8" AndAlso PStatusData.GetCheckMsg(mUsrR, AutoData.Saup, AutoData.Chart, "1", SDATE, AutoData.Ibymd) <> "" Then
                            Continue For
                        End If

                        ' The record kept here is what mSave, the double-click editor and Read_IB
                        ' read back for the row.
                        .Cells(i, 0).Tag = AutoData

                        Dim gubun As String = AutoData.Chart + AutoData.Time

                        If ChartTime <> gubun Then
                            .Cells(i, 0).Value = Bstrim(AutoData.bsCode, 1)
                            .Cells(i, 1).Value = AutoData.Chart
                            .Cells(i, 2).Value = AutoData.Suname
                            ' Children under 8 also show months: sex "M", age 3 and 5 months
                            ' display as "M/3세5개월".
                            If Val(AutoData.Age) < 8 Then
                                .Cells(i, 3).Value = AutoData.Sex & "/" & Val(AutoData.Age) & "세" & Month & "개월"
                            Else
                                .Cells(i, 3).Value = AutoData.Sex & "/" & Val(AutoData.Age)
                            End If
                            If DR("ns_time") <> "" Then
                                ' Stored times such as "0930" display as "09:30".
                                .Cells(i, 4).Value = Microsoft.VisualBasic.Left(AutoData.Time, 2) & ":" & Mid(AutoData.Time, 3)
                            End If
                            ChartTime = gubun
                        End If

                        If GanhoGubun = "1" Then
                            ' Merges activity into problem text, because the activity column is
                            ' hidden in this mode.
                            Call Make_Neyong(AutoData.Neyong1, AutoData.Neyong2)
                        End If

                        .Cells(i, 5).Value = AutoData.Neyong1
                        .Cells(i, 6).Value = AutoData.Neyong2
                        .Cells(i, 7).Value = AutoData.Nurse
                        .Cells(i, 8).Value = AutoData.USERNAME
                        .Cells(i, 9).Value = AutoData.Auto
                        .Cells(i, 10).Value = AutoData.Saup
                        .Cells(i, 11).Value = AutoData.Ibymd
                        .Cells(i, 12).Value = AutoData.Teymd
                        .Cells(i, 13).Value = AutoData.Yuhyung
                        .Cells(i, 14).Value = AutoData.Jinchal
                        .Cells(i, 15).Value = AutoData.bsCode
                        .Cells(i, 16).Value = AutoData.Dup

                        ' Grows the row to fit multi-line record text.
                        .Rows(i).Height = .Rows(i).GetPreferredHeight()
                        i += 1

                    Next
                End If
                myDs = Nothing
            Else
                ' Patient mode. The subquery takes the latest bsh row on or before the date and
                ' pads bscode to 9 and jinchal to 2 characters, giving fixed positions: "301A"
                ' with "05" becomes "301A     05". Characters 1–3 are then the ward prefix and
                ' 10–11 the room code.
                SQL = String.Format("
SELECT DISTINCT it_chart, it_ibymd, ch_yuhyung, it_suname, it_gubun, 
  it_teymd, ch_saup, ch_jabo, it_enctype, it_sex, it_birthday,
  ( SELECT CONCAT(RPAD(bsh_bscode, 9, ' '), RPAD(bsh_jinchal, 2, ' ')) FROM bsh 
    WHERE bsh_chart = it_chart
    AND bsh_ibymd = it_ibymd
    AND bsh_ymd <= '{0}'
    ORDER BY bsh_ymd DESC LIMIT 1) bscodeJinchal
FROM it, ich 
WHERE it_chart = ch_chart 
AND it_ibymd = ch_ibymd 
AND ch_jabo < '1' 
AND it_ibymd <= '{1}' 
AND ch_startymd <= '{2}' 
AND ( ch_endymd = '' OR ( ch_endymd <> '' AND ch_endymd >= '{3}' )) ",
 SDATE, SDATE, SDATE, SDATE)
                If Mid(com_saup.Text, 1, 2) <> "" Then
                    SQL &= vbCrLf & " AND ch_saup = '" & SqlStr(Mid(com_saup.Text, 1, 2), 0) & "'"
                End If
                If Trim(strJinchal) <> "" Then SQL &= vbCrLf & " AND it_group = '" & strJinchal & "' " '환자그룹
                ' bscodeJinchal is a computed alias, so it is filtered in HAVING instead of WHERE.
                If bse <> "" Then SQL &= vbCrLf & " HAVING SUBSTRING(bscodeJinchal, 1, 3) IN ( " & bse & " ) "
                ' The room filter opens the HAVING clause itself when no ward filter did,
                ' otherwise it joins it with AND.
                If Trim(com_jinchal.SelectedValue) <> "00" Then SQL &= vbCrLf & String.Format(" {0} SUBSTRING(bscodeJinchal, 10, 2) = '{1}' ", If(bse = "", "HAVING", "AND"), com_jinchal.SelectedValue)
                If rb_sort1.Checked = True Then
                    SQL &= vbCrLf & " ORDER BY it_bscode ASC, it_chart ASC"
                ElseIf rb_sort2.Checked = True Then
                    SQL &= vbCrLf & " ORDER BY it_chart ASC, it_ibymd ASC"
                ElseIf rb_sort3.Checked = True Then
                    SQL &= vbCrLf & " ORDER BY it_suname ASC, it_chart ASC, it_ibymd ASC"
                End If
                myDs = My_SELECT(myCon, SQL, WSREC.DBDir)
                If myDs.Rows.Count > 0 Then
                    spr_RecordList.Sheets(0).RowCount = myDs.Rows.Count
                    Dim i As Integer = 0
                    For Each DR As DataRow In myDs.Rows
                        Dim str생년월일 As String = AgeCalculate(Mtrim(dt_sYmd.Text), DR("it_birthday"))
                        ' Only the years part of the age is kept here; months are not shown in
                        ' this mode.
                        NursingState.Age = Val(Mid(str생년월일, 1, 3))

                        '2020-04-01 일괄입력은 수정 / 삭제 기능을 할 수 없게 처리
                        NursingState.Auto = 0
                        NursingState.Dup = 0

                        NursingState.Saup = Trim(DR("ch_saup") & "")
                        NursingState.Chart = Trim(DR("it_chart") & "")
                        NursingState.Suname = Trim(DR("it_suname") & "")
                        NursingState.Ibymd = Trim(DR("it_ibymd") & "")
                        NursingState.Teymd = Trim(DR("it_teymd") & "")
                        NursingState.Yuhyung = Trim(DR("ch_yuhyung") & "")
                        ' Split back into the fixed positions built by the subquery, trimming the
                        ' padding.
                        Dim bscodeJinchal As String = DR("bscodeJinchal") & ""
                        NursingState.bsCode = Microsoft.VisualBasic.Left(bscodeJinchal, 9)?.Trim
                        NursingState.Jinchal = Mid(bscodeJinchal, 10, 2)?.Trim
                        NursingState.Sex = Trim(DR("it_sex") & "")

                        ''2019-04-18 수납마감 체크추가
                        If BaseListR.수납마감.사용 AndAlso mUsrR.Part = "8" AndAlso PStatusData.GetCheckMsg(mUsrR, NursingState.Saup, NursingState.Chart, "1", SDATE, NursingState.Ibymd) <> "" Then
                            Continue For
                        End If

                        .Cells(i, 0).Tag = NursingState    '2020-08-01 일괄간호 Add 루틴 작업준비
                        .Cells(i, 0).Value = Bstrim(NursingState.bsCode, 1)

                        .Cells(i, 1).Value = NursingState.Chart
                        .Cells(i, 2).Value = NursingState.Suname
                        .Cells(i, 3).Value = DR("it_sex") & "/" & Val(Mid(AgeCalculate(Mtrim(dt_sYmd.Text), DR("it_birthday")), 1, 3))
                        ' Column 9 (auto) and column 16 (dup) read 0 here;
                        ' NursingRecordDeleteOfOne, NursingRecordAdd and Read_Nurse test column 9
                        ' for this.
                        .Cells(i, 9).Value = 0
                        .Cells(i, 10).Value = NursingState.Saup
                        .Cells(i, 11).Value = NursingState.Ibymd
                        .Cells(i, 12).Value = NursingState.Teymd
                        .Cells(i, 13).Value = NursingState.Yuhyung
                        .Cells(i, 14).Value = NursingState.Jinchal
                        .Cells(i, 15).Value = NursingState.bsCode
                        .Cells(i, 16).Value = 0
                        ' Rows whose it_ibymd equals the date get one background color on the
                        ' patient columns, and rows whose it_teymd equals the date get another;
                        ' it_ibymd is tested first.
                        If DR("it_ibymd") = Trim(SDATE) Then
                            .Cells(i, 0).BackColor = ConvertToRbg("99D687")
                            .Cells(i, 1).BackColor = ConvertToRbg("99D687")
                            .Cells(i, 2).BackColor = ConvertToRbg("99D687")
                            .Cells(i, 3).BackColor = ConvertToRbg("99D687")
                        ElseIf DR("it_teymd") = Trim(SDATE) Then
                            .Cells(i, 0).BackColor = ConvertToRbg("dec994")
                            .Cells(i, 1).BackColor = ConvertToRbg("dec994")
                            .Cells(i, 2).BackColor = ConvertToRbg("dec994")
                            .Cells(i, 3).BackColor = ConvertToRbg("dec994")
                        End If
                        i += 1
                    Next
                End If
                myDs = Nothing
            End If
        End With

        ' Remembers the date this listing was built for; dt_sYmd_Leave compares against it to
        ' decide whether to reload.
        dt_sYmd.Tag = SDATE

    End Sub

    ''' <summary>
    ''' Clears cell data in every row and column but keeps the rows and the sheet layout. The cancel
    ''' button reloads right after.
    ''' </summary>
    Public Sub mCancel()
        With spr_RecordList.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With
    End Sub

    ''' <summary>
    ''' Saves every row with text: auto 0 rows are inserted with the next dup number, others are
    ''' updated in place, each followed by a log and a certificate request. It returns False only
    ''' when a permission, signature or certificate check fails before any row is written.
    ''' btn_mSave_Click runs it inside Transaction and reloads only on True.
    ''' </summary>
    Public Function mSave() As Boolean
        Dim SDATE As String = Mtrim(dt_sYmd.Text)
        Dim aTime As String = Format(dt_STime.Value, "HHmm")
        Dim strSQL As String

        ' Only an aInsert value of "1" allows saving.
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim ImagePath1 As String = ""

        '간호기록원장 전산오류 관련 권장 운영 Start #############################################################################################
        '2017-07-04 권장조건 설정해서 사용
        '2017-08-29 복구 운영
        If UCase(WSREC.Setup240) = "Y" Then
            esTable = "emrsign" & Mid(SDATE, 1, 4)
            TableCreate(myCon, "emrsign", WSREC.DBDir, esTable)
            Select Case EMRSIGN
                Case 1, 2
                    Dim SignChk As Boolean = True
                    If EMRSIGN = 1 Then
                        SignChk = EMRSignRequest(mUsrR, ImagePath1, "간호기록지", SDATE, PJINCHAL, EMRSignAuto, EMRDocSignAuto)
                        If SignChk = False Then
                            Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") '사인 루틴후 반환값없음
                            Return False
                        End If
                    Else
                        ImagePath1 = EMRSignFile
                        If Val(EMRSignAuto) = 0 Then
                            Msg("사인을 하셔야 저장 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") '사인 루틴후 반환값없음
                            Return False
                        End If
                    End If
            End Select
        End If

        ' certIndex 1 offers a certificate login when the user is not yet logged in. certIndex 2
        ' requires an earlier login. Any other value skips the check.
        Select Case certR.certIndex
            Case 1
                If certR.certYes = False Then
                    certR.certYes = EMRCertLogin(False, True)
                    If certR.certYes = False Then
                        Msg("인증서 로그인을 하지 않으면 저장 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                        Return False
                    End If
                End If

            Case 2
                If certR.certYes = False Then
                    Msg("인증서 로그인을 하지 않으면 저장 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Return False
                End If
        End Select

        '간호사 교대코드 체크
        Dim SHIFT As String '운영시작시 AND로 처리
        ' The combo Text holds the display value, so its first letter gives the shift code: "DAY"
        ' gives "D", "Evening" gives "E". Blank text falls back to "D".
        SHIFT = UCase(Mid(com_NurseShift.Text, 1, 1))
        If SHIFT <> "" Then
        Else
            SHIFT = "D"
        End If

        With spr_RecordList.Sheets(0)
            Dim PNEL As Integer
            For PNEL = 0 To .RowCount - 1
                Dim Age As String = Trim("" & .Cells(PNEL, .Columns("성/나이").Index).Value)
                Dim nsR As New NursingRecord

                ' Rows whose Tag is not a NursingRecord are saved from a new, empty record plus
                ' the values read below.
                If TypeOf .Cells(PNEL, 0).Tag Is NursingRecord Then
                    nsR = .Cells(PNEL, 0).Tag
                End If

                nsR.Ymd = SDATE
                nsR.Nurse = mUsrR.Name
                nsR.Shift = SHIFT

                Dim Time As String
                ' A time typed in the row ("09:30" becomes "0930") overrides the stored time. When
                ' both are empty, the picker time aTime is used.
                Time = Trim(Replace(Trim("" & .Cells(PNEL, .Columns("시간").Index).Value), ":", ""))
                '20200705 파라메타로 받아옴
                If Time <> "" Then nsR.Time = Time
                If nsR.Time = "" Then nsR.Time = aTime
                nsR.Neyong1 = RTrim("" & .Cells(PNEL, .Columns("간호문제").Index).Value)
                nsR.Neyong2 = RTrim("" & .Cells(PNEL, .Columns("간호활동").Index).Value)

                ' Rows with no problem or activity text are skipped, so untouched patients create
                ' no records.
                If Trim(nsR.Neyong1) = "" And Trim(nsR.Neyong2) = "" Then Continue For

                Dim pGubun As New List(Of String)
                Dim ISINSERT As Boolean = True

                '신규
                If nsR.Auto = 0 Then
                    ' Next sequence for this chart and date: with a highest dup of 2 the new
                    ' record gets 3.
                    Dim DupNo As Integer = nsMaxDupSeek(nsR.Chart, Mtrim(dt_sYmd.Text))
                    DupNo = DupNo + 1

                    ' With Setup30 "Y", this is True when the patient already has an active record
                    ' that day; the check runs before the insert. The certificate request then
                    ' logs an update instead of an add. With any other setting it is False.
                    ISINSERT = If(WSREC.Setup30 = "Y", NsData.GetList("1", $"AND ns_chart = '{SqlStr(nsR.Chart, 0)}' AND ns_ymd = '{SqlStr(nsR.Ymd, 0)}' AND ns_dc <> '1' ", False).Count > 0, False)

                    ' ns_auto is sent as Null so the database assigns it. ns_etc1 receives the
                    ' same time as ns_time, which is what mSearch and the batch-time list read
                    ' back. ns_dc starts as '0' and ns_indate is the server time as
                    ' yyyyMMddHHmmss.
                    strSQL = "REPLACE INTO ns("
                    strSQL = strSQL & " ns_auto, ns_saup, ns_chart, ns_ibymd, ns_ymd, ns_dup, ns_time, ns_teymd, "
                    strSQL = strSQL & " ns_yuhyung, ns_bscode, ns_jinchal, ns_suname, ns_jumin, ns_nurse, ns_weymd, ns_neyong1, "
                    strSQL = strSQL & " ns_neyong2, ns_username, ns_ntpsauto, ns_etc1, ns_etc2, ns_etc3, ns_etc4, ns_etc5, "
                    strSQL = strSQL & " ns_dc, ns_neyong1rtf, ns_neyong2rtf, ns_indate, ns_update, ns_dcdate, ns_upuser, ns_dcuser, "
                    strSQL = strSQL & " ns_insign, ns_upsign, ns_dcsign, ns_incert, ns_upcert, ns_dccert, ns_etc6, ns_etc7, "
                    strSQL = strSQL & " ns_etc8, ns_etc9, ns_etc10, ns_shift "
                    strSQL = strSQL & " ) VALUES ( "
                    strSQL = strSQL & "  Null, '" & SqlStr(nsR.Saup, 0) & "', '" & SqlStr(nsR.Chart, 0) & "', '" & SqlStr(nsR.Ibymd, 0) & "', '" & SqlStr(nsR.Ymd, 0) & "', '" & DupNo & "', '" & SqlStr(nsR.Time, 0) & "', '" & SqlStr(nsR.Teymd, 0) & "', "
                    strSQL = strSQL & " '" & SqlStr(nsR.Yuhyung, 0) & "', '" & SqlStr(nsR.bsCode, 0) & "', '" & SqlStr(nsR.Jinchal, 0) & "', '" & SqlStr(nsR.Suname, 0) & "', '', '" & SqlStr(nsR.Nurse, 0) & "', '', " 'ns_nsha는 수정권한 저장값인데 일단은 저장을 안한다.
                    strSQL = strSQL & " '" & SqlStr(nsR.Neyong1, 0) & "', "
                    strSQL = strSQL & " '" & SqlStr(nsR.Neyong2, 0) & "', '" & SqlStr(mUsrR.ID, 0) & "', 0, '" & SqlStr(nsR.Time, 0) & "', '', '', '" & nsR.Etc4 & "', '', "
                    strSQL = strSQL & " '0', '', '', DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), '', '', '', '', "
                    strSQL = strSQL & " '" & EMRSignAuto & "', Null, Null, '', '', '', '', '', "
                    strSQL = strSQL & " '', '', '', '" & SqlStr(nsR.Shift, 0) & "' ) "

                    ' nsR.Auto goes to the execute call and then to the log, which is keyed on it.
                    My_EXECUTE(myCon, strSQL, WSREC.DBDir, nsR.Auto)
                    nsLogsInsertFromAuto(nsR.Auto, "A", "ns")

                    pGubun.Add(nsR.Auto)

                    '기존수정
                Else
                    ' Updates change only time, shift, both texts and the update stamp, signature
                    ' and user. The ns_dc guard keeps a discontinued record from being edited
                    ' back.
                    strSQL = "UPDATE ns SET "
                    strSQL &= vbLf & "  ns_time = '" & SqlStr(nsR.Time, 0) & "'"
                    strSQL &= vbLf & " , ns_shift = '" & SqlStr(nsR.Shift, 0) & "'"
                    strSQL &= vbLf & " , ns_neyong1 = '" & SqlStr(nsR.Neyong1, 0) & "'"
                    strSQL &= vbLf & " , ns_neyong2 = '" & SqlStr(nsR.Neyong2, 0) & "'"
                    strSQL &= vbLf & " , ns_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s')"
                    strSQL &= vbLf & " , ns_upsign = '" & EMRSignAuto & "'"
                    strSQL &= vbLf & " , ns_upuser = '" & SqlStr(mUsrR.ID, 0) & "' "
                    strSQL &= vbLf & "  WHERE ns_auto = " & nsR.Auto & " "
                    strSQL &= vbLf & "   AND ns_dc <> '1' "
                    My_EXECUTE(myCon, strSQL, WSREC.DBDir)
                    nsLogsInsertFromAuto(nsR.Auto, "U", "ns")

                    pGubun.Add(nsR.Auto)
                End If
                ' An insert with no earlier record that day is logged as an add. Updates, and
                ' inserts for a patient who already had records that day, are logged as updates.
                clsCert.RequestE(mUsrR, If(ISINSERT = False, SaveLogKind._10_AddByEMR,
                                           SaveLogKind._20_UpdateByEMR), RequestKind._201_NursingRecord,
                                 New Cert.RequestKey(nsR.Chart, nsR.Ymd) With {.suname = nsR.Suname, .sex = nsR.Sex,
                                 .age = nsR.Age, .bsCode = nsR.bsCode}, Nothing, Nothing)

            Next
        End With
        '#############################################################################################

        mSave = True
        ' Reached only after every row has been processed.
        Msg("저장완료되었습니다.!!", MessageBoxButtons.OK, 1, "")

    End Function


    ''' <summary>
    ''' Sets ns_etc5 to '2' on the listed active records. An empty list or Nothing returns early, so
    ''' no "IN ()" statement is built. The values are joined as they are, so they must be plain
    ''' numbers.
    ''' </summary>
    Private Sub Ns_Cert_Update(ByVal ListNsAuto As List(Of String))
        If ListNsAuto Is Nothing OrElse ListNsAuto.Count = 0 Then Exit Sub

        Dim strSQL As String
        strSQL = "UPDATE ns SET "
        strSQL &= " ns_etc5 = '2' "
        strSQL &= " WHERE 1=1 "
        strSQL &= " AND ns_auto IN (" & Join(ListNsAuto.ToArray, ", ") & ")"
        strSQL &= " AND ns_dc <> '1' "
        Call My_EXECUTE(myCon, strSQL, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Returns the highest active ns_auto for a chart, date and time, or 0 when none exists; the
    ''' descending order puts that record first.
    ''' </summary>
    Public Function nsAutoSeek(ByVal Chart As String, ByVal Ymd As String, ByVal nsTime As String) As Double
        Dim myDs As DataTable
        Dim strSQL As String

        strSQL = "SELECT ns_auto AS nsauto FROM ns "
        strSQL = strSQL & " WHERE ns_chart = '" & SqlStr(Chart, 0) & "' "
        strSQL = strSQL & "  AND ns_ymd = '" & SqlStr(Ymd, 0) & "' "
        strSQL = strSQL & "  AND ns_time = '" & SqlStr(nsTime, 0) & "' "
        strSQL = strSQL & "  AND ns_dc <> '1' "
        strSQL = strSQL & "  ORDER BY ns_auto DESC "

        myDs = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If myDs.Rows.Count = 0 Then
            nsAutoSeek = 0
        Else
            ' DataTable column lookup falls back to a case-insensitive match, so "nsAuto" finds
            ' the nsauto alias.
            nsAutoSeek = myDs.Rows(0)("nsAuto")
        End If

        myDs = Nothing
    End Function

    ''' <summary>
    ''' Soft-deletes saved records after permission, time, confirmation, signature and certificate
    ''' checks. It runs NursingRecordDeleteOfOne once for each grid row with oneDelete True, so only
    ''' that row is handled each time; rows with auto 0 return at once.
    ''' </summary>
    Public Sub mDelete()
        Dim SDATE As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim aTime As String = Format(dt_STime.Value, "HHmm")

        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(aTime) = "" Then
            Msg("시간을 선택하고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            dt_STime.Focus()
            Exit Sub
        End If

        ' The confirmation spells out date and time, e.g. aTime "0930" gives "09시 30분". Answering
        ' No stops before any signature or certificate prompt.
        If Msg(Format(CInt(SDATE), "0000년 00월 00일") & " " & Microsoft.VisualBasic.Left(aTime, 2) & "시 " & Mid(aTime, 3) & "분에 일괄입력한 간호기록지를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = vbNo Then
            Exit Sub
        End If

        Dim ImagePath1 As String = ""

        '간호기록원장 전산오류 관련 권장 운영 Start #############################################################################################
        '2017-07-04 권장조건 설정해서 사용
        '2017-08-29 복구 운영
        If UCase(WSREC.Setup240) = "Y" Then
            esTable = "emrsign" & Mid(SDATE, 1, 4)
            TableCreate(myCon, "emrsign", WSREC.DBDir, esTable)
            Select Case EMRSIGN
                Case 1, 2
                    Dim SignChk As Boolean = True
                    If EMRSIGN = 1 Then
                        SignChk = EMRSignRequest(mUsrR, ImagePath1, "간호기록지", SDATE, PJINCHAL, EMRSignAuto, EMRDocSignAuto)
                        If SignChk = False Then
                            Msg("사인을 하셔야 삭제 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") '사인 루틴후 반환값없음
                            Exit Sub
                        End If
                    Else
                        ImagePath1 = EMRSignFile
                        If Val(EMRSignAuto) = 0 Then
                            Msg("사인을 하셔야 삭제 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "") '사인 루틴후 반환값없음
                            Exit Sub
                        End If
                    End If
            End Select
        End If

        ' Same certificate login rule as mSave.
        Select Case certR.certIndex
            Case 1
                If certR.certYes = False Then
                    certR.certYes = EMRCertLogin(False, True)
                    If certR.certYes = False Then
                        Msg("인증서 로그인을 하지 않으면 삭제 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If

            Case 2
                If certR.certYes = False Then
                    Msg("인증서 로그인을 하지 않으면 삭제 할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
        End Select

        Dim i As Integer
        With spr_RecordList.Sheets(0)
            For i = 0 To .RowCount - 1
                NursingRecordDeleteOfOne(i, SDATE, aTime, "", "", True)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Marks records discontinued instead of removing them. An unsaved row (column 9 = 0) returns
    ''' False. When PassYn is on, a record whose column 8 user differs from the current ID is
    ''' refused unless the user's part is "9". With oneDelete False and a selection covering more
    ''' than one row, every row selected in the active column is deleted; otherwise only Row is.
    ''' </summary>
    Private Function NursingRecordDeleteOfOne(ByVal Row As Integer, Ymd As String, nsTime As String, Optional Nurse As String = "", Optional nShift As String = "", Optional oneDelete As Boolean = False) As Boolean

        If spr_RecordList.Sheets(0).Cells(Row, 9).Value = 0 Then
            Return False
        End If

        '-----------------------------------------------------------------------------------------------------------------------
        '2018-04-16 직원이 입력한 경우 관리자환경설정 사용을보류 체크 하면 다른 직원 입력한 경우 수정 / 삭제 되지 않도록 조치
        If WSREC.PassYn And Trim(mUsrR.Part) <> "9" And Trim(spr_RecordList.Sheets(0).Cells(Row, 8).Value) <> "" And UCase(mUsrR.ID) <> UCase(spr_RecordList.Sheets(0).Cells(Row, 8).Value) Then
            Msg("다른사용자가 등록한 간호기록은 삭제할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        '#############################################################################################
        With spr_RecordList.Sheets(0)
            ' Sets ns_dc '1' with the discontinue time, signature and user, then logs "D". With
            ' Setup30 "Y" and other active records left that day, the certificate request is
            ' logged as an update without autoList; otherwise as a delete naming only this auto.
            Dim DeleteRecordRow = Sub(r As Integer)
                                      Dim nsR As NursingRecord = .Cells(r, 0).Tag
                                      Dim chart As String = nsR.Chart
                                      Dim nsAuto As Integer = nsR.Auto
                                      Dim strSQL As String

                                      strSQL = "UPDATE ns SET "
                                      strSQL &= " ns_dc ='1' ,"
                                      strSQL &= " ns_dcdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                                      strSQL &= " ns_dcsign = '" & EMRSignAuto & "', "
                                      strSQL &= " ns_dcuser = '" & SqlStr(mUsrR.ID, 0) & "' "
                                      strSQL &= " WHERE ns_auto = " & nsAuto & " "
                                      strSQL &= " AND ns_dc <> '1' "
                                      My_SELECT(myCon, strSQL, WSREC.DBDir)
                                      nsLogsInsertFromAuto(nsAuto, "D", "ns")

                                      Dim isUpdate As Boolean = WSREC.Setup30 = "Y" AndAlso NsData.GetList("1", String.Format("AND ns_chart = '{0}' AND ns_ymd = '{1}' AND ns_dc <> '1' ", SqlStr(chart, 0), SqlStr(Ymd, 0)), False).Count > 0
                                      Dim autoList As List(Of String) = If(Not isUpdate, New List(Of String) From {CStr(nsAuto)}, Nothing)

                                      clsCert.RequestE(mUsrR, If(isUpdate, SaveLogKind._20_UpdateByEMR, SaveLogKind._30_DeleteByEMR), RequestKind._201_NursingRecord,
                                                       New Cert.RequestKey(nsR.Chart, Ymd) With {.suname = nsR.Suname, .sex = nsR.Sex,
                                                       .age = nsR.Age, .bsCode = nsR.bsCode, .autoList = autoList}, Nothing, Nothing)
                                  End Sub

            ' Multi-row mode applies when there are several selection ranges or one range taller
            ' than one row. The Row parameter is reused as the loop variable.
            If oneDelete = False _
                AndAlso .SelectionCount > 0 AndAlso (.SelectionCount > 1 Or .GetSelection(0).RowCount > 1) Then

                For Row = 0 To .RowCount - 1
                    If .IsSelected(Row, .ActiveColumnIndex) Then
                        DeleteRecordRow.Invoke(Row)
                    End If
                Next
            Else
                DeleteRecordRow.Invoke(Row)
            End If
        End With

        ' Also returned after multi-row deletion, whatever rows were involved.
        Return True
    End Function


    ''' <summary>
    ''' Key is the shift code and Value the caption. mSave reads the first letter of the caption
    ''' shown, not the key.
    ''' </summary>
    Private Sub AddNurseShiftComboBoxItems()
        Dim datas As Dictionary(Of String, String) = New Dictionary(Of String, String)
        datas.Add("", "없음")
        datas.Add("M", "MidNight")
        datas.Add("D", "DAY")
        datas.Add("E", "Evening")
        datas.Add("N", "Night")

        com_NurseShift.DataSource = New BindingSource(datas, Nothing)
        com_NurseShift.DisplayMember = "Value"
        com_NurseShift.ValueMember = "Key"

        ' With the items in the order added, index 2 starts the combo on "DAY".
        com_NurseShift.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Fills the room, ward, sub-ward, group and business-site combos for the picked date, and the
    ''' shift combo.
    ''' </summary>
    Public Sub Environment_Setting()
        Dim SDATE As String = Format(dt_sYmd.Value, "yyyyMMdd")

        Call MCombox_Doctor(com_jinchal, SDATE, False, Hanbang, True)              '진료실
        Call MCombox_Bsbase(com_bydong)                  '병동선택
        Call MCombox_Bsbase_sub(com_bydong2, "")                  '병동선택
        Call MCombox_Group(com_group)                  '그룹선택
        Call MCombox_Saup(com_saup, lab_saup, Hanbang)   '사업장

        Call AddNurseShiftComboBoxItems()

        ' A Bu "11" user starts on their own ward. The combo is locked only when that value
        ' matched an item and is not "00".
        If mUsrR.Bu = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(com_bydong.Text) <> "" And Trim(mUsrR.Jinchal) <> "00" Then
                com_bydong.Enabled = False '20190620
            End If
        Else
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If
        ' Refilled here because FormLoadChk is still False during load, so the change handler does
        ' not do it.
        Call MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

    End Sub

    '기존내용이 있는 경우 간호문제와 간호활동 구분해서 입력
    Public Sub NursingAdd()
        Dim strTemp As String
        Dim PNEL As Integer

        With spr_RecordList.Sheets(0)
            ' The text always goes to the active row only.
            PNEL = .ActiveRowIndex

            strTemp = Temp
            ' The part before the first separator goes to problem and the part after it to
            ' activity.
            Dim rtTemp() As String = strTemp.Split(ChrW(0), "/"c)

            .Cells(PNEL, 5).Value = rtTemp(0).ToString
            .Cells(PNEL, 6).Value = rtTemp(1).ToString


            ' Resizes the row to fit the new text.
            Dim rChg As FarPoint.Win.Spread.Row = .ActiveRow
            Dim ht As Double = rChg.GetPreferredHeight()
            rChg.Height = ht

        End With

    End Sub

    ''' <summary>
    ''' Opens the entry dialog with the active row's current text. When the user confirms a change,
    ''' NursingRecordAdd writes it to every row selected in column 1.
    ''' </summary>
    Private Sub btn_sRecordAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sRecordAdd.Click
        Dim NRecord1 As String
        Dim NRecord2 As String
        Dim PTIME As String

        With spr_RecordList.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            ' Rows without a NursingRecord Tag give the dialog no patient details, so nothing is
            ' opened.
            If Not TypeOf .Cells(.ActiveRowIndex, 0).Tag Is NursingRecord Then Exit Sub

            Dim nsR As NursingRecord = .Cells(.ActiveRowIndex, 0).Tag

            NRecord1 = RTrim("" & .Cells(.ActiveRowIndex, .Columns("간호문제").Index).Value)
            NRecord2 = RTrim("" & .Cells(.ActiveRowIndex, .Columns("간호활동").Index).Value)
            PTIME = Format(dt_STime.Value, "HHmm")

            If NursingRecordInput(NRecord1, NRecord2, nsR) = True Then
                Call NursingRecordAdd(spr_RecordList.Sheets(0).ActiveRowIndex, PTIME, NRecord1, NRecord2)
            End If

        End With
    End Sub


    '2020-05-22 간호내용1에만 전체 내용을 담는다
    Private Sub Make_Neyong(ByRef Neyong1 As String, ByRef Neyong2 As String)
        If Trim(Neyong1) = "" Then Neyong1 = ""
        If Trim(Neyong2) = "" Then Neyong2 = ""

        If GanhoGubun = "1" Then
            If Trim(Neyong1) = "" Then
                Neyong1 = Neyong2
            Else
                If Trim(Neyong2) <> "" Then Neyong1 = Neyong1 & Chr(13) & Chr(10) & Neyong2
            End If
            Neyong2 = ""
        End If
    End Sub

    ''' <summary>
    ''' With oneDelete False a multi-row selection deletes every selected row. The grid is reloaded
    ''' afterwards either way.
    ''' </summary>
    Private Sub btn_sRecordDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sRecordDelete.Click
        Dim row As Integer = spr_RecordList.Sheets(0).ActiveRowIndex
        Dim Time As String = Format(dt_STime.Value, "HHmm")
        Dim Ymd As String = Format(dt_sYmd.Value, "yyyyMMdd")

        Call NursingRecordDeleteOfOne(row, Ymd, Time, "", "", False)
        Call mSearch()

    End Sub

    Private Sub spr_RecordList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_RecordList.CellDoubleClick
        Dim NRecord1 As String
        Dim NRecord2 As String
        Dim PTIME As String

        With spr_RecordList.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            ' A row without a NursingRecord Tag keeps this empty record, and the Chart check below
            ' then skips the dialog.
            Dim nsR As New NursingRecord

            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is NursingRecord Then
                nsR = .Cells(.ActiveRowIndex, 0).Tag
            End If

            If nsR.Chart <> "" Then
                NRecord1 = ""
                NRecord2 = ""

                ' In single-content mode only the visible problem column is offered for editing.
                If GanhoGubun = "1" Then
                    NRecord1 = RTrim("" & .Cells(.ActiveRowIndex, .Columns("간호문제").Index).Value)
                Else
                    NRecord1 = RTrim("" & .Cells(.ActiveRowIndex, .Columns("간호문제").Index).Value)
                    NRecord2 = RTrim("" & .Cells(.ActiveRowIndex, .Columns("간호활동").Index).Value)
                End If


                PTIME = Format(dt_STime.Value, "HHmm")
                If NursingRecordInput(NRecord1, NRecord2, nsR) = True Then
                    Call NursingRecordAdd(.ActiveRowIndex, PTIME, NRecord1, NRecord2)
                End If
            End If

        End With
    End Sub

    ''' <summary>
    ''' Shows a new frmBatchNursingAdd modally, filled with patient details and current text.
    ''' Returns True only when Add was clicked and either trimmed text differs. Both ByRef strings
    ''' take the dialog's values and the Make_Neyong merge even when False is returned; callers use
    ''' them only on True.
    ''' </summary>
    Private Function NursingRecordInput(ByRef nsRecord1 As String, ByRef nsRecord2 As String, ByVal nsR As NursingRecord) As Boolean
        Dim ColChange As Boolean = False

        '===================================================================================
        Dim NursingForm As New frmBatchNursingAdd  '간호기록입력  

        Dim chart As String = nsR.Chart
        Dim sname As String = nsR.Suname
        Dim age As String = nsR.Age
        Dim bsCode As String = nsR.bsCode
        Dim Sex As String = nsR.Sex

        Call NursingForm.FirstSetting(chart, sname, Sex, age, bsCode)
        NursingForm.nsRecord1 = ""
        NursingForm.nsRecord2 = ""

        Call NursingForm.NursingRecordInput(nsRecord1, nsRecord2)
        NursingForm.ShowDialog()

        If NursingForm.AddClicked = True Then
            If Trim(nsRecord1) <> Trim(NursingForm.nsRecord1) Or Trim(nsRecord2) <> Trim(NursingForm.nsRecord2) Then
                ColChange = True
            End If
        End If

        nsRecord1 = NursingForm.nsRecord1
        nsRecord2 = NursingForm.nsRecord2

        Make_Neyong(nsRecord1, nsRecord2)

        ' Each call builds and disposes its own dialog, so no text carries over between calls.
        NursingForm.Dispose()
        NursingForm = Nothing
        Return ColChange
    End Function

    ''' <summary>
    ''' Applies one text pair to every row selected in column 1, up to the last row with data. The i
    ''' argument does not choose the rows.
    ''' </summary>
    Private Sub NursingRecordAdd(ByVal i As Integer, ByVal nsTime As String, ByVal nsRecord1 As String, ByVal nsRecord2 As String)
        Dim ROWS As Integer
        Dim chart As String = ""
        Dim sname As String = ""
        Dim ibymd As String = ""
        Dim ymd As String = ""
        Dim nsAuto As Double = 0
        Dim rHgt As Double

        With spr_RecordList.Sheets(0)
            ymd = Format(dt_sYmd.Value, "yyyyMMdd")

            For ROWS = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .IsSelected(ROWS, 1) = True Then
                    chart = Trim("" & spr_RecordList.Sheets(0).Cells(ROWS, 1).Value)
                    sname = Trim("" & spr_RecordList.Sheets(0).Cells(ROWS, 2).Value)
                    ' Column 9 holds the record auto, 0 for unsaved rows; non-numeric content
                    ' counts as 0.
                    Dim nsdup As Double = If(IsNumeric(spr_RecordList.Sheets(0).Cells(ROWS, 9).Value), Convert.ToDecimal(spr_RecordList.Sheets(0).Cells(ROWS, 9).Value), 0)

                    Dim rtnValue As String = ""
                    ' With Setup153 "Y", unsaved rows are checked against the patient's schedule
                    ' and overnight stay. Answering No skips only that patient and continues with
                    ' the other rows.
                    If (UCase(WSREC.Setup153) = "Y" And nsdup = 0) Then
                        '의뢰일때는 저장이 가능함
                        If ptScheduleCheck(chart, ymd, nsTime, rtnValue) Then
                            If Msg(sname & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Continue For
                            End If
                        End If

                        If stayOverCheck(chart, ymd, nsTime, rtnValue) Then
                            If Msg(sname & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Continue For
                            End If
                        End If
                    End If

                    spr_RecordList.Sheets(0).Cells(ROWS, 4).Value = Ttrim(nsTime)
                    spr_RecordList.Sheets(0).Cells(ROWS, 5).Value = nsRecord1
                    spr_RecordList.Sheets(0).Cells(ROWS, 6).Value = nsRecord2

                    ' Enlarged by a tenth beyond the fitted height: a preferred 40 becomes 44.
                    rHgt = .Rows(ROWS).GetPreferredHeight() * 1.1
                    .Rows(ROWS).Height = rHgt

                End If
            Next

        End With

    End Sub


    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        Call mSearch()
    End Sub


    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        ' mSave runs inside Transaction, and the grid reloads only when it returns True, so after
        ' a refused save the typed text stays in place.
        If Transaction(Of Boolean)(myCon, Function() Me.mSave()) Then
            Call mSearch()
        End If
    End Sub

    Private Sub btn_mDelete_Click(sender As Object, e As EventArgs) Handles btn_mDelete.Click
        ' The grid reloads whether or not the delete finished.
        Transaction(myCon, AddressOf mDelete)
        Call mSearch()
    End Sub

    ''' <summary>
    ''' Clears the typed text and reloads from the database.
    ''' </summary>
    Private Sub btn_mCancel_Click(sender As Object, e As EventArgs) Handles btn_mCancel.Click
        Call mCancel()
        Call mSearch()
    End Sub

    Private Sub btn_mExit_Click(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Call Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the batch-time list each time it opens: the distinct non-empty ns_etc1 values of
    ''' active records on the date, filtered by ward like mSearch. The leading blank item returns
    ''' the screen to patient mode. When no times exist, the list stays empty.
    ''' </summary>
    Private Sub com_hTime_DropDown(sender As Object, e As EventArgs) Handles com_hTime.DropDown
        Dim myDs As DataTable
        Dim SQL As String
        Dim SDATE As String = Mtrim(dt_sYmd.Text)
        Dim bse As String = ""
        Dim pBuse As String = CStr(com_bydong.SelectedValue)

        If com_bydong2.SelectedValue = "00" Then
            If Val(pBuse) < 1 Then
                pBuse = "00"
            Else
                bse = stationSeek(pBuse)
            End If
        Else
            bse = com_bydong2.SelectedValue
        End If

        com_hTime.Items.Clear()
        SQL = ""
        SQL &= vbLf & "SELECT DISTINCT ns_etc1 AS batchtime"
        SQL &= vbLf & "FROM ns "
        SQL &= vbLf & "WHERE ns_ymd = '" & SDATE & "' "
        SQL &= vbLf & "  AND ns_etc1 <> '' "
        If Trim(bse) <> "" Then
            SQL &= vbLf & "  AND LEFT(ns_bscode, 3) IN ( " & bse & " ) "
        End If
        SQL &= vbLf & "  AND ns_dc <> '1' "
        SQL &= vbLf & "ORDER BY ns_etc1 ASC "

        myDs = My_SELECT(myCon, SQL, WSREC.DBDir)
        With myDs
            If .Rows.Count > 0 Then
                com_hTime.Items.Add("")
                For i As Integer = 0 To .Rows.Count - 1
                    com_hTime.Items.Add(Ttrim(.Rows(i)("batchtime")))
                Next
            End If
        End With

        myDs = Nothing
    End Sub

    ''' <summary>
    ''' Each change of batch time reloads the grid in the matching mode.
    ''' </summary>
    Private Sub com_hTime_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_hTime.SelectedValueChanged
        Call mSearch()
    End Sub

    ''' <summary>
    ''' Starting to edit a problem or activity cell stamps the row with the picker time.
    ''' </summary>
    Private Sub spr_RecordList_EditModeOn(sender As Object, e As EventArgs) Handles spr_RecordList.EditModeOn
        With spr_RecordList.Sheets(0)
            If .ActiveColumnIndex = 5 Or .ActiveColumnIndex = 6 Then
                .Cells(.ActiveRowIndex, 4).Value = Format(dt_STime.Value, "HH:mm")
            End If
        End With
    End Sub

    ''' <summary>
    ''' A four-digit time is reformatted: "0930" becomes "09:30". Other lengths, or invalid times
    ''' such as "2599" (giving "25:99"), fall back to the current time. A row with no text loses its
    ''' time.
    ''' </summary>
    Private Sub spr_RecordList_EditModeOff(sender As Object, e As EventArgs) Handles spr_RecordList.EditModeOff
        With spr_RecordList.Sheets(0)
            If .ActiveColumnIndex = 4 Then
                Dim Time As String = Replace(Trim("" & .Cells(.ActiveRowIndex, 4).Value), ":", "")

                If Len(Time) = 4 And IsDate(Format(Val(Time), "00:00")) = True Then
                    .Cells(.ActiveRowIndex, 4).Value = Format(Val(Time), "00:00")
                Else
                    .Cells(.ActiveRowIndex, 4).Value = Format(DateTime.Now, "HH:mm")
                End If
            End If

            If .Cells(.ActiveRowIndex, 5).Text = "" And .Cells(.ActiveRowIndex, 6).Text = "" Then
                .Cells(.ActiveRowIndex, 4).Value = ""
            End If
        End With
    End Sub


    ''' <summary>
    ''' Only after load, so that the refill in Environment_Setting is not repeated while the combos
    ''' are filled.
    ''' </summary>
    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If FormLoadChk = True Then
            Call MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        End If
    End Sub


    ''' <summary>
    ''' 일괄수정?
    ''' </summary>
    ''' <param name="chk"></param>
    ''' <param name="nurseString"></param>
    Public Sub Read_Nurse(chk As String, nurseString As String) Implements IPublicMainBy.Read_Nurse
        ' Receives one string from the picker for every selected row. chk "1" puts it in problem
        ' and clears activity; "2" does the reverse; other values change only the time.
        ' Single-content mode forces "1". With Setup153 "Y", answering No for an unsaved row stops
        ' the rest of the loop, unlike NursingRecordAdd.
        Dim SDATE As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim BTIME As String = Format(dt_STime.Value, "HHmm")

        If GanhoGubun = "1" Then chk = "1"

        ' A blank string changes nothing.
        If Trim(nurseString) = "" Then Exit Sub

        With spr_RecordList.Sheets(0)

            For i As Integer = 0 To .RowCount - 1
                If .IsSelected(i, .ActiveColumnIndex) = True Then
                    If UCase(WSREC.Setup153) = "Y" And .Cells(i, 9).Value = 0 Then
                        Dim rtnValue As String = ""
                        If ptScheduleCheck(.Cells(i, 1).Value, SDATE, BTIME, rtnValue) Then
                            If Msg(.Cells(i, 2).Value & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Exit Sub
                            End If
                        End If
                        If stayOverCheck(.Cells(i, 1).Value, SDATE, BTIME, rtnValue) Then
                            If Msg(.Cells(i, 2).Value & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Exit Sub
                            End If
                        End If
                    End If

                    .Cells(i, 4).Value = Format(dt_STime.Value, "HH:mm")

                    Select Case chk
                        Case "1"
                            .Cells(i, 5).Value = nurseString
                            .Cells(i, 6).Value = ""
                            .Cells(i, 20).Value = 1
                        Case "2"
                            .Cells(i, 6).Value = nurseString
                            .Cells(i, 5).Value = ""
                            .Cells(i, 20).Value = 1
                    End Select

                    .Rows(i).Height = .GetPreferredRowHeight(i)
                End If
            Next


        End With

    End Sub


    '일괄입력
    Public Sub Read_Nurse(chk As String, nurseString1 As String, nurseString2 As String) Implements IPublicMainBy.Read_Nurse
        ' Two-string version: writes both texts to every selected row. It exits only when both are
        ' blank, and the same Setup153 checks can stop the loop.
        Dim SDATE As String = Format(dt_sYmd.Value, "yyyyMMdd")
        Dim BTIME As String = Format(dt_STime.Value, "HHmm")

        If GanhoGubun = "1" Then chk = "1"

        If Trim(nurseString1) = "" And Trim(nurseString2) = "" Then Exit Sub

        With spr_RecordList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .IsSelected(i, .ActiveColumnIndex) = True Then
                    If UCase(WSREC.Setup153) = "Y" And .Cells(i, 9).Value = 0 Then
                        Dim rtnValue As String = ""
                        If ptScheduleCheck(.Cells(i, 1).Value, SDATE, BTIME, rtnValue) Then
                            If Msg(.Cells(i, 2).Value & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Exit Sub
                            End If
                        End If
                        If stayOverCheck(.Cells(i, 1).Value, SDATE, BTIME, rtnValue) Then
                            If Msg(.Cells(i, 2).Value & "님은 " & rtnValue & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = vbNo Then
                                Exit Sub
                            End If
                        End If
                    End If
                    .Cells(i, 4).Value = Format(dt_STime.Value, "HH:mm")
                    .Cells(i, 5).Value = nurseString1
                    .Cells(i, 6).Value = nurseString2
                    .Cells(i, 20).Value = 1
                    .Rows(i).Height = .GetPreferredRowHeight(i)

                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' A right click shows pop_sMenu over the grid.
    ''' </summary>
    Private Sub spr_RecordList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles spr_RecordList.CellClick
        '2020-04-29 추가
        If e.Button = MouseButtons.Right Then
            Call ContextMenuBar1.SetContextMenuEx(spr_RecordList, pop_sMenu)
        End If
    End Sub

    ''' <summary>
    ''' Reloads only when the date differs from the one stored by the last mSearch. Clearing the
    ''' batch time first makes the reload list patients for the new date.
    ''' </summary>
    Private Sub dt_sYmd_Leave(sender As Object, e As EventArgs) Handles dt_sYmd.Leave
        '날짜가 변하면 초기화
        If dt_sYmd.Tag.ToString <> Format(dt_sYmd.Value, "yyyyMMdd") Then
            Call mCancel()
            com_hTime.SelectedIndex = -1
            Call mSearch()
        End If
    End Sub

    ''' <summary>
    ''' Finds the first row whose record chart matches, makes it active, adds the whole row to the
    ''' selection and scrolls it to the vertical centre. Without a match nothing changes.
    ''' </summary>
    Public Sub Read_IB(jdR As JdIbRecord) Implements IPublicMainBy.Read_IB
        With spr_RecordList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If TypeOf .Cells(i, 0).Tag Is NursingRecord AndAlso CType(.Cells(i, 0).Tag, NursingRecord).Chart = jdR.Chart Then
                    .SetActiveCell(i, 1)
                    .AddSelection(i, -1, 1, -1)
                    spr_RecordList.ShowCell(0, 0, i, 1, FarPoint.Win.Spread.VerticalPosition.Center, FarPoint.Win.Spread.HorizontalPosition.Nearest)
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Always returns False; this screen takes no history entries.
    ''' </summary>
    Public Function Read_HistoryToNurse(ddR As cspCalculateStructure.clsCalculateStructure.ddRecord) As Boolean Implements IPublicMainBy.Read_HistoryToNurse
        Return False
    End Function


End Class
