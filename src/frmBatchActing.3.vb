Imports ConvenientLib
Imports cspModCommon.modCommon
Imports cspModComRecord.modCom
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports cspVarSetup.clsVarSetup

Imports System.Data.OleDb

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository


Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm


#Region "Acting 기록 관련"

    ''' <summary>
    ''' Saves the ward Acting grid to the database in one pass over the "조회" sheet. Each row's
    ''' SprTag and its six time, check and nurse cells feed four writes in order: the medical-data
    ''' row and its log copy, the per-order jy status (and optionally ji), and finally a roll-up
    ''' flag on the jr record. Nothing is written if the user lacks insert permission, no numeric
    ''' business unit is chosen, or the confirmation is declined.
    ''' </summary>
    Private Sub batchActingSave()
        Dim sTxt As String

        Dim Ar As Integer = 0
        Dim mr As Integer = 0

        Dim saup As String = ""

        Dim jrTable As String = ""
        Dim jsTable As String = ""
        Dim jiTable As String = ""

        Dim ymd As String = ""

        ' Insert permission is the string "1" after trimming; any other value, including blank,
        ' stops here before any button state or data changes.
        If Trim(CurrentUser.aInsert) <> "1" Then
            Msg(CurrentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK)
            Exit Sub
        End If

        ' The business-unit value is used both inside the SQL text and to build the database name
        ' (DBNAME & saup), so a non-numeric selection is rejected up front.
        saup = com_saup.SelectedValue
        If Not IsNumeric(saup) Then
            Msg("사업자를 선택하세요.!!")
            Exit Sub
        End If

        If Msg("병동별 Acting기록을 저장하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then
            Exit Sub
        End If

        ' Buttons stay disabled until the whole loop and ListLoad finish; only the normal
        ' completion path turns them back on.
        Call ButtonEnabled(False)


        ymd = Format(ActingDate.Value, "yyyyMMdd")

        ' The jr, jy and ji tables are split by month, so each name is the prefix plus the first
        ' six characters of ymd (year and month). Rows for any day of that month therefore land in
        ' the same three tables.
        jrTable = "jr" & Mid(ymd, 1, 6)
        jsTable = "jy" & Mid(ymd, 1, 6)
        jiTable = "ji" & Mid(ymd, 1, 6)

        With spr_ActingList.Sheets("조회")
            ' Walks each grid row up to the last row holding data; rows are independent, and every
            ' statement for one row is issued before the next row is read.
            For ix As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Dim Tg As SprTag = .Rows(ix).Tag

                ' A non-numeric JrAuto is forced to 0 so the later "<> 0" test and the unquoted
                ' jr_auto / jy_jrauto values in the SQL have a number to work with.
                If Not IsNumeric(Tg.JrAuto) Then
                    Tg.JrAuto = 0
                End If

                ' Rows with no recorded user are attributed to the current user's ID, which is
                ' what md_username receives on insert.
                If Tg.User = "" Then
                    Tg.User = CurrentUser.ID
                End If

                '간호사
                Dim DCU(5) As String
                Dim DCT(5) As String
                ' For each slot 1..6 the time text loses its colons, so "09:30" becomes "0930". A
                ' nurse name is kept only when that slot's check value is 1 or more. A checked
                ' slot with a blank nurse cell falls back to the current user's name, and an
                ' unchecked slot stores an empty nurse.
                For tx As Integer = 1 To 6
                    DCT(tx - 1) = SqlText(Replace(.Cells(ix, .Columns("시간" & tx).Index).Text, ":", ""))
                    If Val(.Cells(ix, .Columns("C" & tx & "").Index).Value) >= 1 Then
                        If Trim(.Cells(ix, .Columns("간호사" & tx).Index).Value) <> "" Then
                            DCU(tx - 1) = SqlText(Trim(.Cells(ix, .Columns("간호사" & tx).Index).Value))
                        Else
                            DCU(tx - 1) = SqlText(CurrentUser.Name)
                        End If
                    Else
                        DCU(tx - 1) = ""
                    End If
                Next

                '완료여부
                Dim DCC(5) As String
                ' DCC is a String array, so Val's result is stored as text: an empty or
                ' non-numeric check cell becomes "0", a checked one "1". Later numeric comparisons
                ' on DCC rely on VB converting that text back to a number.
                For tx As Integer = 1 To 6
                    DCC(tx - 1) = Val(.Cells(ix, .Columns("C" & tx & "").Index).Value)
                Next

                ' Rows with neither a chart number nor a jr key are skipped entirely: no medical,
                ' log, jy or jr writes happen for them.
                If Tg.Chart <> "" Or Tg.JrAuto <> 0 Then
                    ''사건번호
                    If Tg.MdAuto = 0 Then
                        ' MdAuto = 0 means the row has no medical-data record yet, so a new one is
                        ' inserted. The value from mdMaxDupSeek is written as md_dup for this
                        ' chart and date.
                        Ar = mdMaxDupSeek(saup, Tg.Chart, ymd, Hanbang)

                        sTxt = ""
                        ' md_auto is sent as NULL. Among the fixed values, md_jumin is empty,
                        ' md_nurse is the current user's name, md_weymd is a single space, md_dc
                        ' is '0' and the sign columns are NULL. The column list and the VALUES
                        ' list must stay in the same order; adding a column means editing both and
                        ' the log insert below.
                        sTxt = sTxt + vbLf + "REPLACE INTO " + MedicalDataTable + " "
                        sTxt = sTxt + vbLf + "       ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd"
                        sTxt = sTxt + vbLf + "       , md_ilto, md_haesu, md_hcode, md_mcode, md_yongbup, md_chamgo, md_yscode"
                        sTxt = sTxt + vbLf + "       , md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3, md_user3, md_time3"
                        sTxt = sTxt + vbLf + "       , md_chk4, md_user4, md_time4, md_chk5, md_user5, md_time5, md_chk6, md_user6, md_time6"
                        sTxt = sTxt + vbLf + "       , md_username, md_jyauto"
                        sTxt = sTxt + vbLf + "       , md_etc1, md_etc2, md_etc3, md_etc4, md_etc5, md_dc"
                        sTxt = sTxt + vbLf + "       , md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6"
                        sTxt = sTxt + vbLf + "       , md_cert1, md_cert2, md_cert3, md_cert4, md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
                        sTxt = sTxt + vbLf + " VALUES ( "
                        sTxt = sTxt + vbLf + "       NULL, '" + SqlText(saup) + "', '" + SqlText(Tg.Chart) + "', '" + SqlText(Tg.Fibymd) + "', '" + ymd + "', " & Ar & ""
                        sTxt = sTxt + vbLf + "       , '" + SqlText(Tg.Teymd) + "', '" + SqlText(Tg.Yuhyung) + "', '" + SqlText(Tg.BsCode) + "'"
                        sTxt = sTxt + vbLf + "       , '" + SqlText(Tg.Jinchal) + "', '" + SqlText(Tg.Suname) + "', '', '" + SqlText(CurrentUser.Name) + "', ' ', '" & SqlText(Tg.ilto) & "'"
                        sTxt = sTxt + vbLf + "       , '" & SqlText(Tg.Haesu) & "', '" + SqlText(Tg.Hcode) + "', '" + SqlText(Tg.Mcode) + "', '" + SqlText(Tg.Yongbup) + "'"
                        sTxt = sTxt + vbLf + "       , '" + SqlText(Tg.Chamgo) + "', '" + SqlText(Tg.Yscode) + "' "

                        sTxt = sTxt + vbLf + "       , '" & DCC(0) & "', '" & DCU(0) & "', '" & DCT(0) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(1) & "', '" & DCU(1) & "', '" & DCT(1) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(2) & "', '" & DCU(2) & "', '" & DCT(2) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(3) & "', '" & DCU(3) & "', '" & DCT(3) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(4) & "', '" & DCU(4) & "', '" & DCT(4) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(5) & "', '" & DCU(5) & "', '" & DCT(5) & "'"

                        sTxt = sTxt + vbLf + "       , '" + SqlText(Tg.User) + "', " & Tg.JyAuto & ", '" + SqlText(Tg.YsMyung) + "', '" + SqlText(Tg.BrCode) + "', '', '', ''"
                        sTxt = sTxt + vbLf + "       , '0', NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', '', '', '', '', '', '', '', '' ) "

                        ' Medical-data and log statements go to WSREC.DBDir, while the jy, ji and
                        ' jr statements later in the loop go to DBNAME & saup.
                        Call My_EXECUTE(myCon, sTxt, WSREC.DBDir)

                        ''LOG
                        mr = mdAutoSeek(saup, Tg.Chart, ymd, Tg.JyAuto, Hanbang)

                        sTxt = ""
                        sTxt = sTxt + vbLf + "REPLACE INTO " + mdlogTbl + " "
                        sTxt = sTxt + vbLf + "        ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd"
                        sTxt = sTxt + vbLf + "        , md_ilto, md_haesu, md_hcode, md_mcode, md_yongbup, md_chamgo, md_yscode, md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3"
                        sTxt = sTxt + vbLf + "        , md_user3, md_time3, md_chk4, md_user4, md_time4, md_chk5, md_user5, md_time5, md_chk6, md_user6, md_time6, md_username, md_jyauto, md_etc1"
                        sTxt = sTxt + vbLf + "        , md_etc2, md_etc3, md_etc4, md_etc5, md_dc, md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6, md_cert1, md_cert2, md_cert3, md_cert4"
                        sTxt = sTxt + vbLf + "        , md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
                        sTxt = sTxt + vbLf + " VALUES ( "
                        sTxt = sTxt + vbLf + "          " & mr & ", '" & SqlText(saup) & "', '" & SqlText(Tg.Chart) & "', '" & SqlText(Tg.Fibymd) & "', '" & ymd & "', " & Ar & ""
                        sTxt = sTxt + vbLf + "        , '" + SqlText(Tg.Teymd) + "', '" + SqlText(Tg.Yuhyung) + "', '" + SqlText(Tg.BsCode) + "'"
                        sTxt = sTxt + vbLf + "        , '" + SqlText(Tg.Jinchal) + "', '" + SqlText(Tg.Suname) + "', '', '" + SqlText(CurrentUser.Name) + "', ' ', '" & SqlText(Tg.ilto) & "'"
                        sTxt = sTxt + vbLf + "        , '" & SqlText(Tg.Haesu) & "', '" + SqlText(Tg.Hcode) + "', '" + SqlText(Tg.Mcode) + "', '" + SqlText(Tg.Yongbup) + "'"
                        sTxt = sTxt + vbLf + "        , '" + SqlText(Tg.Chamgo) + "', '" + SqlText(Tg.Yscode) + "'"

                        sTxt = sTxt + vbLf + "       , '" & DCC(0) & "', '" & DCU(0) & "', '" & DCT(0) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(1) & "', '" & DCU(1) & "', '" & DCT(1) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(2) & "', '" & DCU(2) & "', '" & DCT(2) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(3) & "', '" & DCU(3) & "', '" & DCT(3) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(4) & "', '" & DCU(4) & "', '" & DCT(4) & "'"
                        sTxt = sTxt + vbLf + "       , '" & DCC(5) & "', '" & DCU(5) & "', '" & DCT(5) & "'"

                        sTxt = sTxt + vbLf + "        , '" + SqlText(Tg.User) + "', " & Tg.JyAuto & ", '" + SqlText(Tg.YsMyung) + "', '" + SqlText(Tg.BrCode) + "', '', '', ''"
                        sTxt = sTxt + vbLf + "        , '0', NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', '', '', '', '', '', '', '', '' ) "

                        Call My_EXECUTE(myCon, sTxt, WSREC.DBDir)

                    Else
                        ' An existing record (MdAuto non-zero) gets only its order details and the
                        ' six check, user and time triples rewritten; patient and header columns
                        ' such as md_chart or md_dup are left as they were. md_ilto and md_haesu
                        ' are written without quotes, so Tg.ilto and Tg.Haesu must hold numeric
                        ' text.
                        sTxt = ""
                        sTxt = sTxt & vbLf & "UPDATE " & MedicalDataTable & "  SET "
                        sTxt = sTxt & vbLf & "       md_etc2 = '" & SqlText(Tg.BrCode) & "'"
                        sTxt = sTxt & vbLf & "     , md_ilto = " & Tg.ilto & ""
                        sTxt = sTxt & vbLf & "     , md_haesu = " & Tg.Haesu & ""
                        sTxt = sTxt & vbLf & "     , md_yongbup = '" & SqlText(Tg.Yongbup) & "'"
                        sTxt = sTxt & vbLf & "     , md_chamgo = '" & SqlText(Tg.Chamgo) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk1 = '" & DCC(0) & "'"
                        sTxt = sTxt & vbLf & "     , md_user1 = '" & DCU(0) & "'"
                        sTxt = sTxt & vbLf & "     , md_time1 = '" & DCT(0) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk2 = '" & DCC(1) & "'"
                        sTxt = sTxt & vbLf & "     , md_user2 = '" & DCU(1) & "'"
                        sTxt = sTxt & vbLf & "     , md_time2 = '" & DCT(1) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk3 = '" & DCC(2) & "'"
                        sTxt = sTxt & vbLf & "     , md_user3 = '" & DCU(2) & "'"
                        sTxt = sTxt & vbLf & "     , md_time3 = '" & DCT(2) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk4 = '" & DCC(3) & "'"
                        sTxt = sTxt & vbLf & "     , md_user4 = '" & DCU(3) & "'"
                        sTxt = sTxt & vbLf & "     , md_time4 = '" & DCT(3) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk5 = '" & DCC(4) & "'"
                        sTxt = sTxt & vbLf & "     , md_user5 = '" & DCU(4) & "'"
                        sTxt = sTxt & vbLf & "     , md_time5 = '" & DCT(4) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk6 = '" & DCC(5) & "'"
                        sTxt = sTxt & vbLf & "     , md_user6 = '" & DCU(5) & "'"
                        sTxt = sTxt & vbLf & "     , md_time6 = '" & DCT(5) & "'"
                        sTxt = sTxt & vbLf & " WHERE md_auto = " & Tg.MdAuto & ""

                        Call My_EXECUTE(myCon, sTxt, WSREC.DBDir)


                        ' The log row is updated with exactly the same values and the same md_auto
                        ' key, keeping it in step with the main record.
                        sTxt = ""
                        sTxt = sTxt & vbLf & "UPDATE " & mdlogTbl & "  SET "
                        sTxt = sTxt & vbLf & "       md_etc2 = '" & SqlText(Tg.BrCode) & "'"
                        sTxt = sTxt & vbLf & "     , md_ilto = " & Tg.ilto & ""
                        sTxt = sTxt & vbLf & "     , md_haesu = " & Tg.Haesu & ""
                        sTxt = sTxt & vbLf & "     , md_yongbup = '" & SqlText(Tg.Yongbup) & "'"
                        sTxt = sTxt & vbLf & "     , md_chamgo = '" & SqlText(Tg.Chamgo) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk1 = '" & DCC(0) & "'"
                        sTxt = sTxt & vbLf & "     , md_user1 = '" & DCU(0) & "'"
                        sTxt = sTxt & vbLf & "     , md_time1 = '" & DCT(0) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk2 = '" & DCC(1) & "'"
                        sTxt = sTxt & vbLf & "     , md_user2 = '" & DCU(1) & "'"
                        sTxt = sTxt & vbLf & "     , md_time2 = '" & DCT(1) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk3 = '" & DCC(2) & "'"
                        sTxt = sTxt & vbLf & "     , md_user3 = '" & DCU(2) & "'"
                        sTxt = sTxt & vbLf & "     , md_time3 = '" & DCT(2) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk4 = '" & DCC(3) & "'"
                        sTxt = sTxt & vbLf & "     , md_user4 = '" & DCU(3) & "'"
                        sTxt = sTxt & vbLf & "     , md_time4 = '" & DCT(3) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk5 = '" & DCC(4) & "'"
                        sTxt = sTxt & vbLf & "     , md_user5 = '" & DCU(4) & "'"
                        sTxt = sTxt & vbLf & "     , md_time5 = '" & DCT(4) & "'"

                        sTxt = sTxt & vbLf & "     , md_chk6 = '" & DCC(5) & "'"
                        sTxt = sTxt & vbLf & "     , md_user6 = '" & DCU(5) & "'"
                        sTxt = sTxt & vbLf & "     , md_time6 = '" & DCT(5) & "'"
                        sTxt = sTxt & vbLf & " WHERE md_auto = " & Tg.MdAuto & ""

                        Call My_EXECUTE(myCon, sTxt, WSREC.DBDir)
                    End If

                    '''
                    Dim bb As Boolean = False
                    Dim ss As Boolean = True

                    Dim rilto As Integer = 0
                    Dim bilto As Integer = 0

                    ' Only slots with a time count. bb becomes true if any timed slot is checked.
                    ' ss stays true only if every timed slot has a check of 1 or more. rilto
                    ' counts timed slots whose check is exactly 1, so a value of 2 sets bb but
                    ' adds nothing to rilto.
                    For tx As Integer = 1 To 6
                        If Trim(DCT(tx - 1)) <> "" Then
                            If DCC(tx - 1) > 0 Then
                                bb = True
                            End If
                            If DCC(tx - 1) < 1 Then
                                ss = False
                            End If

                            If DCC(tx - 1) = 1 Then
                                rilto += 1
                            End If
                        End If
                    Next
                    ' rilto never exceeds Tg.Haesu. Example: times in slots 1–3 with checks 1, 0,
                    ' 1 give rilto 2, bb true and ss false; with Haesu 1, rilto is cut to 1.
                    If rilto > Tg.Haesu Then
                        rilto = Tg.Haesu
                    End If

                    ' bilto is 1 when all timed slots are checked, 2 when only some are, and 0
                    ' when none are. The example above yields 2. A row with no times at all keeps
                    ' ss true, so it gets bilto 1 with rilto 0.
                    If ss Then
                        bilto = 1
                    Else
                        If bb Then
                            bilto = 2
                        End If
                    End If

                    ' The jy status, and the ji update nested inside it, are written only when
                    ' Setup206 is "Y" in either case. With any other value the jr roll-up below
                    ' reads jy_bilto values this save has not touched.
                    If UCase(WSREC.Setup206) = "Y" Then
                        Dim oActUser As String = Tg.ActUser
                        Dim oActDate As String = Tg.ActDate

                        ' The actor history grows only when the stored state differs from the new
                        ' bilto, compared as trimmed text. The current user ID and a
                        ' yyyyMMddHHmmss stamp are appended with ":" separators, so user "a"
                        ' acting after "b" becomes "b:a". An unchanged state keeps the old history
                        ' as is.
                        If Trim(Tg.oActing) <> Trim(bilto) Then
                            If Trim(Tg.ActUser) = "" Then
                                oActUser = CurrentUser.ID
                            Else
                                oActUser = Tg.ActUser & ":" & CurrentUser.ID
                            End If
                            If Trim(Tg.ActDate) = "" Then
                                oActDate = Format(Now, "yyyyMMddHHmmss")
                            Else
                                oActDate = Tg.ActDate & ":" & Format(Now, "yyyyMMddHHmmss")
                            End If
                        End If

                        sTxt = ""
                        sTxt = sTxt + vbLf + "UPDATE " + jsTable + " SET "
                        sTxt = sTxt + vbLf + "      jy_rilto = " & rilto & ""
                        sTxt = sTxt + vbLf + "    , jy_bilto = " & bilto & ""
                        ' User history and date history are stored together in jy_etc1, separated
                        ' by a tab.
                        sTxt = sTxt + vbLf + "    , jy_etc1 = '" & SqlText(oActUser & vbTab & oActDate) & "'"
                        sTxt = sTxt + vbLf + "WHERE jy_auto = " & Tg.JyAuto & ""
                        sTxt = sTxt + vbLf + "  AND jy_chart = '" + SqlText(Tg.Chart) + "'"
                        sTxt = sTxt + vbLf + "  AND jy_ymd = '" + ymd + "'"
                        Call My_EXECUTE(myCon, sTxt, DBNAME & saup)

                        ''입원기록
                        If UCase(WSREC.Setup204) = "Y" Then
                            Dim iAuto As Integer = jiAutoSeek(DBNAME, jiTable, Tg.JrAuto, saup, ymd, Tg.Yscode, Tg.JyAuto, "")
                            If iAuto > 0 Then
                                sTxt = ""
                                sTxt = sTxt + vbLf + "UPDATE " + jiTable + " SET "
                                sTxt = sTxt + vbLf + "      jy_rilto = " & rilto & ""
                                sTxt = sTxt + vbLf + "    , jy_bilto = " & bilto & ""
                                sTxt = sTxt + vbLf + "    , jy_etc1 = '" & SqlText(oActUser & vbTab & oActDate) & "'"
                                sTxt = sTxt + vbLf + "WHERE jy_auto = " & iAuto & ""
                                sTxt = sTxt + vbLf + "  AND jy_chart = '" + SqlText(Tg.Chart) + "'"
                                sTxt = sTxt + vbLf + "  AND jy_ymd = '" + ymd + "'"
                                Call My_EXECUTE(myCon, sTxt, DBNAME & saup)
                            End If
                        End If
                    End If

                    ''Acting 체크
                    Dim actMsg As Integer = 0

                    ''해당일자의 전체처방
                    '체크 대상이 있으면 Acting 체크, 체크대상이 없으면 입력이 디폴트
                    sTxt = ""
                    ' This is the first of two queries over the same order set for this jr key,
                    ' chart and date. That set leaves out jy_gu 'M', an empty jy_yscode, jy_bs '2'
                    ' and jy_dc '1'. This query additionally drops rows whose jy_bilto is '1'.
                    ' Finding nothing means every such order is fully done, or there are no such
                    ' orders, so actMsg is 2.
                    sTxt += vbLf & "SELECT jy_auto "
                    sTxt = sTxt + vbLf + "FROM " + jsTable + " "
                    sTxt = sTxt + vbLf + "WHERE jy_jrauto = " & Tg.JrAuto & " "
                    sTxt = sTxt + vbLf + "  AND jy_chart = '" & SqlText(Tg.Chart) & "' "
                    sTxt = sTxt + vbLf + "  AND jy_ymd = '" & ymd & "' "
                    sTxt += vbLf & "  AND jy_gu <> 'M' "
                    sTxt += vbLf & "  AND jy_yscode <> '' "
                    sTxt += vbLf & "  AND jy_bs <> '2'"
                    sTxt += vbLf & "  AND jy_bilto <> '1' "
                    sTxt += vbLf & "  AND jy_dc <> '1' "
                    If My_SELECT(myCon, sTxt, DBNAME & saup).Rows.Count = 0 Then
                        actMsg = 2
                    Else
                        ' Only runs when some order is not fully done. It looks for any order with
                        ' jy_bilto of 1 or more: none gives 0, at least one gives 1. Example:
                        ' three orders with bilto 1, 2 and 0 give 1; all 0 give 0; all 1 give 2
                        ' from the first query.
                        sTxt = ""
                        sTxt += vbLf & "SELECT jy_auto "
                        sTxt = sTxt + vbLf + "FROM " + jsTable + " "
                        sTxt = sTxt + vbLf + "WHERE jy_jrauto = " & Tg.JrAuto & " "
                        sTxt = sTxt + vbLf + "  AND jy_chart = '" & SqlText(Tg.Chart) & "' "
                        sTxt = sTxt + vbLf + "  AND jy_ymd = '" & ymd & "' "
                        sTxt += vbLf & "  AND jy_gu <> 'M' "
                        sTxt += vbLf & "  AND jy_yscode <> '' "
                        sTxt += vbLf & "  AND jy_bs <> '2'"
                        sTxt += vbLf & "  AND jy_bilto >= 1 "
                        sTxt += vbLf & "  AND jy_dc <> '1' "
                        If My_SELECT(myCon, sTxt, DBNAME & saup).Rows.Count = 0 Then
                            actMsg = 0
                        Else
                            actMsg = 1
                        End If

                    End If

                    ' jr_etc4 is recomputed from the jy table after this row's jy update, so when
                    ' several grid rows share a JrAuto, the last one written leaves a value that
                    ' reflects all of them.
                    sTxt = ""
                    sTxt = sTxt + vbLf + "UPDATE " + jrTable + " SET "
                    sTxt = sTxt + vbLf + "      jr_etc4 = '" & actMsg & "' "
                    sTxt = sTxt + vbLf + "WHERE jr_auto = " & Tg.JrAuto & " "
                    sTxt = sTxt + vbLf + "  AND jr_chart = '" & SqlText(Tg.Chart) & "' "
                    sTxt = sTxt + vbLf + "  AND jr_ymd = '" & ymd & "' "
                    Call My_EXECUTE(myCon, sTxt, DBNAME & saup)

                End If
            Next
        End With

        ' ListLoad runs only after every row has been written, before the buttons are re-enabled
        ' and the completion message is shown.
        Call ListLoad()
        Call ButtonEnabled(True)

        Msg("병동별 Acting기록 저장을 완료하였습니다.!!")
    End Sub

#End Region

End Class
