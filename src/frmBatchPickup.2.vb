' Builds a batch pickup list for a ward or station over a date range and shows it in the
' spr_Pickup grid. On load the form fills the patient-state checkboxes and ward combos, picks the
' database and table prefixes from the Hanbang flag, names two temporary tables after COMNAME,
' sets up cell merging and runs a first listing. ListLoad checks permissions and filters, rebuilds
' the temporary tables through tmpTableCreate, and then calls pickupList once for each calendar
' month in the range against that month's jr and jy tables. pickupDisplay runs last. PUTBL and
' PULTBL must be assigned before tmpTableCreate runs, and Load assigns them first.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.Controls
Imports cspCalculateStructure.modMain
Imports cspModCommon.modLibrary
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modDataSeek
Imports cspModels.modEMRWardViewModels

Partial Public Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the checkboxes chkPState1 to chkPState6 in stPnlPState from PStateArr entries 1 to 6,
    ''' so those six controls must exist under exactly those names.
    ''' </summary>
    Private Sub SetPatientState()
        Dim i As Integer = 0
        Dim stMsg As String
        For i = 1 To 6
            stMsg = BaseListR.PStateArr(i)
            Dim chk As CheckBoxX = CType(stPnlPState.Controls(String.Format("chkPState{0}", i)), CheckBoxX)
            ' An empty state label hides its checkbox, so only the states that are defined appear.
            chk.Visible = (stMsg <> "")
            chk.Text = stMsg
        Next
    End Sub
    Private Sub frmBatchPickup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call SpreadSetCursor(Me)

        Call SetPatientState()
        ' For a user whose Bu is "11", the ward combo is preset to the user's Jinchal and locked,
        ' unless Jinchal is "00". Any other user starts on the first ward, if there is one.
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Not (Trim(mUsrR.Jinchal) = "00") Then
                com_bydong.Enabled = False
            End If
        Else
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If

        ' Fills the second ward combo from the ward chosen above, so it must run after that
        ' selection is made.
        Call MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

        DesktopLocation = New Point(0, 0)
        Me.Size = New System.Drawing.Size(1280, 930)

        ' Hanbang switches both the database directory and the br/kt table names to their "h"
        ' counterparts.
        If Hanbang = False Then
            DBNAME = WSREC.JinryoDir
            brTbl = "br"
            ktTbl = "kt"
        Else
            DBNAME = WSREC.MisDir
            brTbl = "hbr"
            ktTbl = "hkt"
        End If

        ' Each temporary table name carries COMNAME as a suffix. These names must be set before
        ' tmpTableCreate runs two lines later.
        PUTBL = "test.pu" & COMNAME
        PULTBL = "test.pul" & COMNAME

        Dim setting As New My.MySettings
        OdrSetting = setting.BatchPickupOrderDay

        ' Only a stored value of "1" checks the order-day box; any other value leaves the box as
        ' designed.
        If OdrSetting = "1" Then
            chk_OrderDay.Checked = True
        End If
        Call tmpTableCreate()

        Dim sheet As SheetView = spr_Pickup.Sheets(0)
        ' Adjacent equal values in the room, chart, patient and sex/age columns are merged, so a
        ' patient's several rows show these fields once. The columns are looked up by these Korean
        ' keys, so renaming them breaks this step.
        sheet.SetColumnMerge(sheet.Columns.Item("병실").Index, MergePolicy.Always)
        sheet.SetColumnMerge(sheet.Columns.Item("차트번호").Index, MergePolicy.Always)
        sheet.SetColumnMerge(sheet.Columns.Item("수진자").Index, MergePolicy.Always)
        sheet.SetColumnMerge(sheet.Columns.Item("성별/나이").Index, MergePolicy.Always)

        ' ListLoad's Boolean result is not checked here, and FormLoad becomes True even when the
        ' first listing fails validation.
        Call ListLoad()

        FormLoad = True

    End Sub
    Private Sub tmpTableCreate()
        ' Errors are ignored only for the two DROP statements, which fail when the tables do not
        ' exist yet. On Error GoTo 0 restores normal error handling before the CREATE statements.
        On Error Resume Next

        Dim SQL As String = ""

        SQL = ""
        SQL = SQL & ControlChars.Cr & "DROP TABLE " & PUTBL & " "
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        SQL = ""
        SQL = SQL & ControlChars.Cr & "DROP TABLE " & PULTBL & " "
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        On Error GoTo 0

        SQL = ""
        ' Patient-level table keyed by pu_jrauto and pu_ymd. It uses the non-transactional Aria
        ' engine, so writes to it are not rolled back.
        SQL = SQL & ControlChars.Cr & "CREATE TABLE " & PUTBL & " ( "
        SQL = SQL & ControlChars.Cr & " pu_jrauto BIGINT NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_saup VARCHAR(2) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_weibgu VARCHAR(1) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_chart VARCHAR(8) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_yuhyung VARCHAR(2) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_jinchal VARCHAR(2) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_ymd VARCHAR(8) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pu_pickuped VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pu_fibymd VARCHAR(8) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_ibymd VARCHAR(8) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_teymd VARCHAR(8) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_ibchk VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pu_techk VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pu_suname VARCHAR(50) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_jumin VARCHAR(13) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_sex VARCHAR(1) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_age VARCHAR(3) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_bscode VARCHAR(9) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_user VARCHAR(100) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_date VARCHAR(200) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pu_addorder VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " PRIMARY KEY ( pu_jrauto, pu_ymd )) "
        SQL = SQL & ControlChars.Cr & " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

        SQL = ""
        ' Line-level table keyed by pul_auto, pul_jrauto, pul_jyauto and pul_ymd. It holds dose,
        ' count and total columns, plus the order day and its total.
        SQL = SQL & ControlChars.Cr & "CREATE TABLE " & PULTBL & " ( "
        SQL = SQL & ControlChars.Cr & " pul_auto BIGINT NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_jrauto BIGINT NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_jyauto BIGINT NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_ymd VARCHAR(8) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_chart VARCHAR(8) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_pickuped VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pul_yscode VARCHAR(9) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_ysmyung VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_ilto DOUBLE DEFAULT 0, "
        SQL = SQL & ControlChars.Cr & " pul_haesu INTEGER DEFAULT 0, "
        SQL = SQL & ControlChars.Cr & " pul_chongto INTEGER DEFAULT 0, "
        SQL = SQL & ControlChars.Cr & " pul_yongbup VARCHAR(50) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_chamgo VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_hcode VARCHAR(2) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_mcode VARCHAR(2) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_user VARCHAR(100) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_date VARCHAR(200) DEFAULT ' ', "
        SQL = SQL & ControlChars.Cr & " pul_techk VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pul_orderday VARCHAR(8) NOT NULL, "
        SQL = SQL & ControlChars.Cr & " pul_orderchongto INTEGER DEFAULT 0, "
        SQL = SQL & ControlChars.Cr & " pul_dcindex VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " pul_addorder VARCHAR(1) DEFAULT '0', "
        SQL = SQL & ControlChars.Cr & " PRIMARY KEY ( pul_auto, pul_jrauto, pul_jyauto, pul_ymd )) "
        SQL = SQL & ControlChars.Cr & " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

    End Sub
    Private Function ListLoad() As Boolean
        Dim Sort2, saup As String
        Dim startYMD, endYMD As String
        Dim weibgu2 As String = "0"
        Dim bydong As String
        Dim chk_Type As Boolean
        Dim chk_Type2 As String
        Dim chkCount As Integer
        Dim jinchal As String = "00"
        Dim LastOrderDay As Boolean = False
        Dim chongto As Double = 0
        Dim DCIndexChk As Boolean = False
        Dim StationCode As String = ""
        Dim GroupCode As String = "00"
        Dim jrTblName As String
        Dim TBLNAME As String

        Dim startIdx As Integer = 0
        ' Every validation failure below returns False before the temporary tables are touched.
        ListLoad = True

        If Not Trim(mUsrR.aSelect) = "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & ControlChars.CrLf & ControlChars.CrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            ListLoad = False
            Exit Function
        End If
        saup = com_saup.SelectedValue

        ' saup must be numeric because it becomes part of the database name for every monthly
        ' table.
        If Not IsNumeric(saup) Then
            Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            ListLoad = False
            Exit Function
        End If

        If chk_OrderDay.Checked = True Then
            LastOrderDay = True
        End If

        startYMD = Format(dt_sYmd.Value, "yyyyMMdd")

        endYMD = Format(dt_eYmd.Value, "yyyyMMdd")

        ' With the order-day option, the end date comes from endDateSeek on the start date and the
        ' dt_eYmd value is ignored.
        If LastOrderDay = True Then
            endYMD = endDateSeek(Dtrim(startYMD))
        End If

        ' Both values are yyyyMMdd strings, so ordinary string comparison gives date order.
        If Trim(startYMD) > Trim(endYMD) Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            ListLoad = False
            Exit Function
        End If

        bydong = com_bydong.SelectedValue

        ' When the second combo is "00", a ward value below 1 means all wards ("00") with an empty
        ' StationCode. Otherwise the station is looked up from the ward. A specific second-combo
        ' value is used directly as StationCode.
        If com_bydong2.SelectedValue = "00" Then
            If Val(bydong) < 1 Then
                bydong = "00"
            Else
                StationCode = stationSeek(bydong)
            End If
        Else
            StationCode = com_bydong2.SelectedValue
        End If

        GroupCode = com_group.SelectedValue

        If GroupCode Is Nothing Then GroupCode = "00"

        jinchal = com_jinchal.SelectedValue

        ' Sort2 is "0" by default (the integer 0 is converted to text), "1" for rb_sort2 and "2"
        ' for rb_sort3.
        Sort2 = 0
        If rb_sort2.Checked = True Then
            Sort2 = "1"
        ElseIf rb_sort3.Checked = True Then
            Sort2 = "2"
        End If

        ' weibgu2 stays "0" unless a handling radio button picks "1" or "2".
        If rb_handling1.Checked = True Then
            weibgu2 = "1"
        ElseIf rb_handling2.Checked = True Then
            weibgu2 = "2"
        End If

        If chk_DClist.Checked = True Then
            DCIndexChk = True
        Else
            DCIndexChk = False
        End If

        '자료구분
        chk_Type = False
        chk_Type2 = ""

        ' chk_Type0 accepts every type and leaves chk_Type2 empty. Otherwise each checked box adds
        ' its hcode clause with OR. The first checked box seeds the string and then appends
        ' itself, so choosing only box 3 gives " jy_hcode = '08'  OR jy_hcode = '08' ", which
        ' selects the same rows.
        If chk_Type0.Checked = True Then
            chk_Type = True
        Else
            For chkCount = 1 To 6
                ' The type checkboxes are found by the names chk_Type1 to chk_Type6.
                If CType(FindControlByName("chk_Type" & chkCount, Me), CheckBoxX).Checked = True Then
                    chk_Type = True

                    Select Case chkCount
                        Case 1
                            If Trim(chk_Type2) = "" Then chk_Type2 = " ( jy_hcode = '03' AND jy_wecode <> '' ) "
                            chk_Type2 = chk_Type2 & " OR ( jy_hcode = '03' AND jy_wecode <> '' ) "
                        Case 2
                            If Trim(chk_Type2) = "" Then chk_Type2 = " ( jy_hcode = '04' AND jy_wecode <> '' ) "
                            chk_Type2 = chk_Type2 & " OR ( jy_hcode = '04' AND jy_wecode <> '' ) "
                        Case 3
                            If Trim(chk_Type2) = "" Then chk_Type2 = " jy_hcode = '08' "
                            chk_Type2 = chk_Type2 & " OR jy_hcode = '08' "
                        Case 4
                            If Trim(chk_Type2) = "" Then chk_Type2 = " jy_hcode = '09' "
                            chk_Type2 = chk_Type2 & " OR jy_hcode = '09' "
                        Case 5
                            If Trim(chk_Type2) = "" Then chk_Type2 = " jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                            chk_Type2 = chk_Type2 & " OR jy_hcode = '10' OR jy_hcode = '11' OR jy_hcode = '12' "
                        Case 6
                            If Trim(chk_Type2) = "" Then chk_Type2 = " jy_hcode = '06' "
                            chk_Type2 = chk_Type2 & " OR jy_hcode = '06' "
                    End Select
                End If
            Next
        End If

        ' At least one data type, or "all", must be chosen.
        If Not chk_Type = True Then
            Msg("자료구분을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            ListLoad = False
            Exit Function
        End If

        Dim myChart As String = ""

        ' If "all charts" is not checked, a chart number must be entered.
        If chk_ChartAll.Checked = False Then
            myChart = Trim(txt_chart.Text)
            If Trim(myChart) = "" Then
                Msg("차트번호를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                ListLoad = False
                Exit Function
            End If
        End If

        ' The temporary tables are rebuilt on every listing, so rows from the previous search are
        ' discarded before pickupList fills them again.
        tmpTableCreate()


        Dim startYmdCur As String

        startYmdCur = startYMD

        ' The grid is emptied before any month is processed.
        spr_Pickup.Sheets(0).RowCount = 0

        ' Walks the range one calendar month at a time by comparing yyyyMM prefixes. For 20240115
        ' to 20240310 the three passes cover 20240115 to the end of January, all of February, and
        ' 20240301 to 20240310.
        Do Until Mid(startYmdCur, 1, 6) > Mid(endYMD, 1, 6)

            Dim totYY As Integer
            Dim totmm As Integer

            totYY = CInt(Mid(startYmdCur, 1, 4))
            totmm = CInt(Mid(startYmdCur, 5, 2))

            Dim pukStartYmd, pukEndYmd As String

            ' The first month starts on the real start day, later months start on day 01, and only
            ' the final month ends on endYMD.
            If Mid(startYmdCur, 1, 6) = Mid(startYMD, 1, 6) Then
                pukStartYmd = startYMD

                If Mid(startYmdCur, 1, 6) = Mid(endYMD, 1, 6) Then
                    pukEndYmd = endYMD
                Else
                    ' A month that is not the last one ends on the day NalsuGaesan2 returns for
                    ' its year and month.
                    pukEndYmd = Mid(startYmdCur, 1, 6) & CStr(NalsuGaesan2(Format(totYY, "0000"), Format(totmm, "00")))
                End If
            Else
                If Mid(startYmdCur, 1, 6) = Mid(endYMD, 1, 6) Then
                    pukStartYmd = Mid(startYmdCur, 1, 6) & "01"
                    pukEndYmd = endYMD
                Else
                    pukStartYmd = Mid(startYmdCur, 1, 6) & "01"
                    pukEndYmd = Mid(startYmdCur, 1, 6) & CStr(NalsuGaesan2(Format(totYY, "0000"), Format(totmm, "00")))
                End If
            End If

            ' Each month reads its own tables named jrYYYYMM and jyYYYYMM in the database formed
            ' from DBNAME and saup.
            jrTblName = DBNAME & saup & ".jr" & Mid(startYmdCur, 1, 6)
            TBLNAME = DBNAME & saup & ".jy" & Mid(startYmdCur, 1, 6)
            ' The original startYMD and the order-day flag are passed on every call. startIdx is 0
            ' for the first month and goes up by one for each month after it.
            Call pickupList(saup, pukStartYmd, pukEndYmd, bydong, Sort2, weibgu2, chk_Type2, jrTblName, TBLNAME, chongto, jinchal, startYMD, LastOrderDay, DCIndexChk, StationCode, myChart, GroupCode, startIdx)

            ' Advances to the first day of the next month, rolling December over into January of
            ' the next year.
            totmm = totmm + 1
            If totmm > 12 Then
                totYY = totYY + 1
                totmm = 1
            End If

            startYmdCur = Format(totYY, "0000") & Format(totmm, "00") & "01"

            startIdx = startIdx + 1

        Loop


        ' The display step runs once, after all months have been collected.
        Call pickupDisplay(Sort2, startYMD, LastOrderDay)

        ListLoad = True

    End Function

End Class
