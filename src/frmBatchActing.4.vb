' Saves one grid row of six timed administration slots for an order, then rolls the order's
' overall status up to a header record. toyakSave reads the row into a CodeListRecord. It then
' inserts or updates a matching row in MedicalDataTable and mirrors it to mdlogTbl. When Setup206
' is on, it also pushes the administered count and status to JyTbl, and to jiTbl if Setup204 is
' on. Last, it always recomputes jr_etc4 on jrTbl from the order rows. SqlStr escapes every quoted
' text value, and Environment_Setting prepares the form's filters and the "조회" sheet.
Imports cspCalculateStructure.modCalculateStructure
Imports cspCalculateStructure.basCalculateStructure
Imports cspModels.ComModels
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread.CellType
Imports cspCalculateStructure
Imports cspVarSetup.clsVarSetup
Imports GrapeCity.Win.PluginInputMan
Imports GrapeCity.Spreadsheet

Partial Public Class frmBatchActing
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Row supplies the edited values and tlR supplies the patient and order context. Ymd is the
    ''' date, and the three table names pick the tables for this business unit.
    ''' </summary>
    Private Sub toyakSave(ByVal Row As DevComponents.DotNetBar.SuperGrid.GridRow, ByVal tlR As ToyakListRecord, ByVal Ymd As String, ByVal jrTbl As String, ByVal JyTbl As String, ByVal jiTbl As String)
        Dim MDt As DataTable = New DataTable
        Dim eR As CodeListRecord

        eR = New CodeListRecord

        Dim SQL As String = ""
        Dim suCheck As Boolean = False

        Dim jyAuto As Double = 0
        Dim jiAuto As Double = 0
        Dim tQty As Long = 0

        Dim GU As String = ""
        Dim nActing As String = ""

        ' A non-numeric JRAUTO cell leaves jyAuto at 0, so such a row is saved only when
        ' tlR.jrAuto is also 0.
        If IsNumeric(Row.Cells("JRAUTO").Value) = True Then jyAuto = Row.Cells("JRAUTO").Value

        ' A row that fails this test, or the code and 구 test below, writes no slot data, but the
        ' jrTbl status recomputation at the end still runs.
        If tlR.jrAuto = jyAuto Then
            GU = Trim(Row.Cells("구").Value)
            eR.ysCode = Trim(Row.Cells("코드").Value)

            ' Only rows with a non-blank code whose 구 is exactly "1" are saved.
            If Not (Trim(eR.ysCode) = "" Or Trim(GU) <> "1") Then

                eR.ysMyung = Trim(Row.Cells("명칭").Value)
                eR.Yongbup = Trim(Row.Cells("용법").Value)
                eR.Chamgo = Trim(Row.Cells("참고").Value)

                eR.Ilto = 0
                ' Thousands separators are stripped so "1,000" parses; a value that is still
                ' non-numeric leaves Ilto at 0.
                If IsNumeric(Replace(Row.Cells("일투").Value, ",", "")) = True Then eR.Ilto = Replace(Row.Cells("일투").Value, ",", "")

                eR.hCode = Trim(Row.Cells("항").Value)
                eR.mCode = Trim(Row.Cells("목").Value)

                eR.Haesu = 0
                If IsNumeric(Row.Cells("D").Value) = True Then eR.Haesu = Row.Cells("D").Value

                eR.User = Trim(Row.Cells("USER").Value)
                ' The row's user falls back to the login ID, while each slot's user below falls
                ' back to the login name.
                If Trim(eR.User) = "" Then eR.User = CurrentUser.ID

                eR.jyAuto = 0
                If IsNumeric(Row.Cells("JYAUTO").Value) = True Then eR.jyAuto = Row.Cells("JYAUTO").Value

                eR.oActing = Trim(Row.Cells("OACTING").Value)
                ' This is a string comparison, so any trimmed value that sorts before "1", such as
                ' an empty string or "0", becomes 0.
                If Trim(eR.oActing) < "1" Then eR.oActing = 0

                eR.actUser = Trim(Row.Cells("ACTUSER").Value)
                eR.actDate = Trim(Row.Cells("ACTDATE").Value)

                eR.Dup = 0
                If IsNumeric(Row.Cells("DUP").Value) = True Then eR.Dup = Row.Cells("DUP").Value

                eR.mdAuto = 0
                If IsNumeric(Row.Cells("MDAUTO").Value) = True Then eR.mdAuto = Row.Cells("MDAUTO").Value

                eR.brCode = Trim(Row.Cells("BRCODE").Value)

                eR.oHaesu = 0
                If IsNumeric(Row.Cells("OHAESU").Value) = True Then eR.oHaesu = Row.Cells("OHAESU").Value

                eR.oYongbup = Trim(Row.Cells("OYONGBUP").Value)

                ' suCheck starts True and turns False when any timed slot is not checked. nActing
                ' becomes "2" as soon as any timed slot is checked, and tQty counts slots whose
                ' code is exactly "1".
                suCheck = True
                nActing = "0"
                tQty = 0
                ' ReDim (6) creates indices 0 to 6; only 1 to 6 are filled, matching grid columns
                ' C1 to C6 and the md_chk1 to md_chk6 columns.
                ReDim eR.tsR(6)
                For i As Integer = 1 To 6
                    ' A checked cell gives code "1" and an unchecked cell gives "0". "2" is set
                    ' only in the third branch, when neither earlier comparison matched.
                    If Row.Cells("C" & i & "").Value = True Then
                        eR.tsR(i).Chk = "1"
                    ElseIf Row.Cells("C" & i & "").Value = False Then
                        eR.tsR(i).Chk = "0"
                    ElseIf Row.Cells("C" & i & "").Value = Nothing Then
                        eR.tsR(i).Chk = "2"
                    End If
                    eR.tsR(i).User = Trim(Row.Cells("간호사" & i & "").Value)
                    ' "09:30" becomes "0930", and anything longer is cut to four characters.
                    eR.tsR(i).tTime = Strings.Left(Replace(Row.Cells("시간" & i & "").Value, ":", ""), 4)
                    ' A slot without a time is forced to unchecked, whatever its checkbox shows.
                    If Trim(eR.tsR(i).tTime) = "" Then eR.tsR(i).Chk = "0"

                    ' Codes "1" and "2" both pass this string test, so both keep or default a
                    ' nurse name; an unchecked slot has its name cleared.
                    If Trim(eR.tsR(i).Chk) >= "1" Then
                        If Trim(eR.tsR(i).User) = "" Then eR.tsR(i).User = CurrentUser.Name
                    Else
                        eR.tsR(i).User = ""
                    End If

                    ' Worked example: three timed slots with codes 1, 1 and 0 give nActing "2",
                    ' suCheck False and tQty 2. If slot 3 were 1, suCheck would stay True and the
                    ' row becomes "1". A row with no timed slot also leaves suCheck True and so
                    ' yields "1".
                    If Trim(eR.tsR(i).tTime) <> "" Then
                        If Trim(eR.tsR(i).Chk) >= 1 Then nActing = "2"
                        If Trim(eR.tsR(i).Chk) < 1 Then suCheck = False
                        ' A code of "2" marks the row as acted on but does not add to tQty.
                        If Trim(eR.tsR(i).Chk) = 1 Then tQty = tQty + 1
                    End If
                Next i

                ' The count is capped at Haesu, so three checked slots with Haesu 2 store 2.
                If tQty > eR.Haesu Then tQty = eR.Haesu
                If suCheck = True Then
                    nActing = "1"
                ElseIf nActing = "2" Then
                    nActing = "2"
                End If

                ' An mdAuto of 0 means the row has no stored record yet, so one is inserted;
                ' otherwise the existing record is updated by its key.
                If eR.mdAuto = 0 Then
                    ' A row without a DUP value takes the number returned by mdMaxDupSeek for this
                    ' unit, chart and date.
                    If eR.Dup = 0 Then eR.Dup = mdMaxDupSeek(tlR.Saup, tlR.Chart, Ymd, Hanbang)

                    SQL = ""
                    ' md_auto is passed as NULL so MySQL assigns the auto-increment key. REPLACE
                    ' first deletes any row that clashes on a unique key. md_nurse gets the login
                    ' name, md_etc1 the item name, md_etc2 brCode, and md_dc "0".
                    SQL = SQL & vbLf + "REPLACE INTO " & MedicalDataTable & " "
                    SQL = SQL & vbLf + "        ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd"
                    SQL = SQL & vbLf + "        , md_ilto, md_haesu, md_hcode, md_mcode, md_yongbup, md_chamgo, md_yscode, md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3"
                    SQL = SQL & vbLf + "        , md_user3, md_time3, md_chk4, md_user4, md_time4, md_chk5, md_user5, md_time5, md_chk6, md_user6, md_time6, md_username, md_jyauto, md_etc1"
                    SQL = SQL & vbLf + "        , md_etc2, md_etc3, md_etc4, md_etc5, md_dc, md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6, md_cert1, md_cert2, md_cert3, md_cert4"
                    SQL = SQL & vbLf + "        , md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
                    SQL = SQL & vbLf + " VALUES ( "
                    SQL = SQL & vbLf + "          NULL, '" & SqlStr(tlR.Saup) & "', '" & SqlStr(tlR.Chart) & "', '" & SqlStr(tlR.Ibymd) & "', '" & SqlStr(Ymd) & "', " & eR.Dup & ", '" & SqlStr(tlR.Teymd) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(tlR.Yuhyung) & "', '" & SqlStr(tlR.bsCode) & "', '" & SqlStr(tlR.Jinchal) & "', '" & SqlStr(tlR.Suname) & "', ''"
                    SQL = SQL & vbLf + "        , '" & SqlStr(CurrentUser.Name) & "', ' ', '" & SqlStr(eR.Ilto) & "', '" & SqlStr(eR.Haesu) & "', '" & SqlStr(eR.hCode) & "', '" & SqlStr(eR.mCode) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.Yongbup) & "', '" & SqlStr(eR.Chamgo) & "', '" & SqlStr(eR.ysCode) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(1).Chk) & "', '" & SqlStr(eR.tsR(1).User) & "', '" & SqlStr(eR.tsR(1).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(2).Chk) & "', '" & SqlStr(eR.tsR(2).User) & "', '" & SqlStr(eR.tsR(2).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(3).Chk) & "', '" & SqlStr(eR.tsR(3).User) & "', '" & SqlStr(eR.tsR(3).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(4).Chk) & "', '" & SqlStr(eR.tsR(4).User) & "', '" & SqlStr(eR.tsR(4).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(5).Chk) & "', '" & SqlStr(eR.tsR(5).User) & "', '" & SqlStr(eR.tsR(5).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(6).Chk) & "', '" & SqlStr(eR.tsR(6).User) & "', '" & SqlStr(eR.tsR(6).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.User) & "', " & eR.jyAuto & ", '" & SqlStr(eR.ysMyung) & "', '" & SqlStr(eR.brCode) & "'"
                    SQL = SQL & vbLf + "        , '', '', '', '0', NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', '', '', '', '', '', '', '', '' ) "
                    ' The insert runs against WSREC.DBDir, while the order and header updates
                    ' further down run against DBNAME & tlR.Saup.
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    ' The new key is looked up afterwards using the same unit, chart, date and
                    ' jyAuto, so the log row below can carry the same md_auto. This call must
                    ' follow the insert.
                    eR.mdAuto = mdAutoSeek(tlR.Saup, tlR.Chart, Ymd, eR.jyAuto, Hanbang)

                    SQL = ""
                    ' The log row repeats every inserted value, with md_auto given explicitly
                    ' instead of NULL.
                    SQL = SQL & vbLf + "REPLACE INTO " & mdlogTbl & " "
                    SQL = SQL & vbLf + "        ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd"
                    SQL = SQL & vbLf + "        , md_ilto, md_haesu, md_hcode, md_mcode, md_yongbup, md_chamgo, md_yscode, md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3"
                    SQL = SQL & vbLf + "        , md_user3, md_time3, md_chk4, md_user4, md_time4, md_chk5, md_user5, md_time5, md_chk6, md_user6, md_time6, md_username, md_jyauto, md_etc1"
                    SQL = SQL & vbLf + "        , md_etc2, md_etc3, md_etc4, md_etc5, md_dc, md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6, md_cert1, md_cert2, md_cert3, md_cert4"
                    SQL = SQL & vbLf + "        , md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
                    SQL = SQL & vbLf + " VALUES ( "
                    SQL = SQL & vbLf + "          " & eR.mdAuto & ", '" & SqlStr(tlR.Saup) & "', '" & SqlStr(tlR.Chart) & "', '" & SqlStr(tlR.Ibymd) & "', '" & SqlStr(Ymd) & "', " & eR.Dup & ", '" & SqlStr(tlR.Teymd) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(tlR.Yuhyung) & "', '" & SqlStr(tlR.bsCode) & "', '" & SqlStr(tlR.Jinchal) & "', '" & SqlStr(tlR.Suname) & "', ''"
                    SQL = SQL & vbLf + "        , '" & SqlStr(CurrentUser.Name) & "', ' ', '" & SqlStr(eR.Ilto) & "', '" & SqlStr(eR.Haesu) & "', '" & SqlStr(eR.hCode) & "', '" & SqlStr(eR.mCode) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.Yongbup) & "', '" & SqlStr(eR.Chamgo) & "', '" & SqlStr(eR.ysCode) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(1).Chk) & "', '" & SqlStr(eR.tsR(1).User) & "', '" & SqlStr(eR.tsR(1).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(2).Chk) & "', '" & SqlStr(eR.tsR(2).User) & "', '" & SqlStr(eR.tsR(2).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(3).Chk) & "', '" & SqlStr(eR.tsR(3).User) & "', '" & SqlStr(eR.tsR(3).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(4).Chk) & "', '" & SqlStr(eR.tsR(4).User) & "', '" & SqlStr(eR.tsR(4).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(5).Chk) & "', '" & SqlStr(eR.tsR(5).User) & "', '" & SqlStr(eR.tsR(5).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.tsR(6).Chk) & "', '" & SqlStr(eR.tsR(6).User) & "', '" & SqlStr(eR.tsR(6).tTime) & "'"
                    SQL = SQL & vbLf + "        , '" & SqlStr(eR.User) & "', " & eR.jyAuto & ", '" & SqlStr(eR.ysMyung) & "', '" & SqlStr(eR.brCode) & "'"
                    SQL = SQL & vbLf + "        , '', '', '', '0', NULL, NULL, NULL, NULL, NULL, NULL, '', '', '', '', '', '', '', '', '', '', '' ) "
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)
                Else
                    ' An update rewrites only brCode, Ilto, Haesu, Yongbup, Chamgo and the six
                    ' slots; patient, order and creation fields stay as first inserted. Ilto and
                    ' Haesu are written unquoted as numbers.
                    SQL = ""
                    SQL = SQL & vbLf + "UPDATE " & MedicalDataTable & "  SET "
                    SQL = SQL & vbLf + "      md_etc2 = '" & SqlStr(eR.brCode) & "'"
                    SQL = SQL & vbLf + "    , md_ilto = " & eR.Ilto & ""
                    SQL = SQL & vbLf + "    , md_haesu = " & eR.Haesu & ""
                    SQL = SQL & vbLf + "    , md_yongbup = '" & SqlStr(eR.Yongbup) & "'"
                    SQL = SQL & vbLf + "    , md_chamgo = '" & SqlStr(eR.Chamgo) & "'"
                    SQL = SQL & vbLf + "    , md_chk1 = '" & SqlStr(eR.tsR(1).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user1 = '" & SqlStr(eR.tsR(1).User) & "'"
                    SQL = SQL & vbLf + "    , md_time1 = '" & SqlStr(eR.tsR(1).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk2 = '" & SqlStr(eR.tsR(2).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user2 = '" & SqlStr(eR.tsR(2).User) & "'"
                    SQL = SQL & vbLf + "    , md_time2 = '" & SqlStr(eR.tsR(2).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk3 = '" & SqlStr(eR.tsR(3).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user3 = '" & SqlStr(eR.tsR(3).User) & "'"
                    SQL = SQL & vbLf + "    , md_time3 = '" & SqlStr(eR.tsR(3).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk4 = '" & SqlStr(eR.tsR(4).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user4 = '" & SqlStr(eR.tsR(4).User) & "'"
                    SQL = SQL & vbLf + "    , md_time4 = '" & SqlStr(eR.tsR(4).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk5 = '" & SqlStr(eR.tsR(5).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user5 = '" & SqlStr(eR.tsR(5).User) & "'"
                    SQL = SQL & vbLf + "    , md_time5 = '" & SqlStr(eR.tsR(5).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk6 = '" & SqlStr(eR.tsR(6).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user6 = '" & SqlStr(eR.tsR(6).User) & "'"
                    SQL = SQL & vbLf + "    , md_time6 = '" & SqlStr(eR.tsR(6).tTime) & "' "
                    SQL = SQL & vbLf + "WHERE md_auto = " & eR.mdAuto & " "
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

                    ' The log copy is updated by the same key with the same values, keeping both
                    ' tables aligned.
                    SQL = ""
                    SQL = SQL & vbLf + "UPDATE " & mdlogTbl & "  SET "
                    SQL = SQL & vbLf + "      md_etc2 = '" & SqlStr(eR.brCode) & "'"
                    SQL = SQL & vbLf + "    , md_ilto = " & eR.Ilto & ""
                    SQL = SQL & vbLf + "    , md_haesu = " & eR.Haesu & ""
                    SQL = SQL & vbLf + "    , md_yongbup = '" & SqlStr(eR.Yongbup) & "'"
                    SQL = SQL & vbLf + "    , md_chamgo = '" & SqlStr(eR.Chamgo) & "'"
                    SQL = SQL & vbLf + "    , md_chk1 = '" & SqlStr(eR.tsR(1).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user1 = '" & SqlStr(eR.tsR(1).User) & "'"
                    SQL = SQL & vbLf + "    , md_time1 = '" & SqlStr(eR.tsR(1).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk2 = '" & SqlStr(eR.tsR(2).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user2 = '" & SqlStr(eR.tsR(2).User) & "'"
                    SQL = SQL & vbLf + "    , md_time2 = '" & SqlStr(eR.tsR(2).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk3 = '" & SqlStr(eR.tsR(3).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user3 = '" & SqlStr(eR.tsR(3).User) & "'"
                    SQL = SQL & vbLf + "    , md_time3 = '" & SqlStr(eR.tsR(3).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk4 = '" & SqlStr(eR.tsR(4).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user4 = '" & SqlStr(eR.tsR(4).User) & "'"
                    SQL = SQL & vbLf + "    , md_time4 = '" & SqlStr(eR.tsR(4).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk5 = '" & SqlStr(eR.tsR(5).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user5 = '" & SqlStr(eR.tsR(5).User) & "'"
                    SQL = SQL & vbLf + "    , md_time5 = '" & SqlStr(eR.tsR(5).tTime) & "'"
                    SQL = SQL & vbLf + "    , md_chk6 = '" & SqlStr(eR.tsR(6).Chk) & "'"
                    SQL = SQL & vbLf + "    , md_user6 = '" & SqlStr(eR.tsR(6).User) & "'"
                    SQL = SQL & vbLf + "    , md_time6 = '" & SqlStr(eR.tsR(6).tTime) & "' "
                    SQL = SQL & vbLf + "WHERE md_auto = " & eR.mdAuto & " "
                    Call My_EXECUTE(myCon, SQL, WSREC.DBDir)

                End If

                ' The order-table updates run only when Setup206 is "Y", in any letter case.
                If UCase(WSREC.Setup206) = "Y" Then
                    ' The audit trail grows only when the row status changed. For example, a
                    ' stored actUser "A" becomes "A:B" for login B, and actDate gains ":" plus a
                    ' yyyyMMddHHmmss stamp.
                    If Trim(eR.oActing) <> Trim(nActing) Then
                        If Trim(eR.actUser) = "" Then
                            eR.actUser = CurrentUser.ID
                        Else
                            eR.actUser = eR.actUser + ":" + CurrentUser.ID
                        End If

                        If Trim(eR.actDate) = "" Then
                            eR.actDate = Format(Now, "yyyyMMddHHmmss")
                        Else
                            eR.actDate = eR.actDate + ":" + Format(Now, "yyyyMMddHHmmss")
                        End If
                    End If

                    ' jy_rilto gets the capped count and jy_bilto the row status. jy_etc1 stores
                    ' the user trail and date trail joined by a tab character.
                    SQL = ""
                    SQL = SQL & vbLf + "UPDATE " + JyTbl + " SET "
                    SQL = SQL & vbLf + "      jy_rilto = " & tQty & ""
                    SQL = SQL & vbLf + "    , jy_bilto = " & nActing & ""
                    SQL = SQL & vbLf + "    , jy_etc1 = '" & SqlStr(eR.actUser & vbTab & eR.actDate) & "'"
                    SQL = SQL & vbLf + "WHERE jy_auto = " & eR.jyAuto & " "
                    SQL = SQL & vbLf + "  AND jy_chart = '" & SqlStr(tlR.Chart) & "' "
                    SQL = SQL & vbLf + "  AND jy_ymd = '" & SqlStr(Ymd) & "' "
                    Call My_EXECUTE(myCon, SQL, DBNAME & tlR.Saup)

                    ' The second order table is updated only when both Setup206 and Setup204 are
                    ' "Y".
                    If UCase(WSREC.Setup204) = "Y" Then
                        jiAuto = jiAutoSeek(DBNAME, jiTbl, tlR.jrAuto, tlR.Saup, Ymd, eR.ysCode, eR.jyAuto, "")
                        ' A zero or negative result from jiAutoSeek means no matching row, and the
                        ' update is skipped.
                        If jiAuto > 0 Then
                            SQL = ""
                            SQL = SQL & vbLf + "UPDATE " + jiTbl + " SET "
                            SQL = SQL & vbLf + "      jy_rilto = " & tQty & ""
                            SQL = SQL & vbLf + "    , jy_bilto = " & nActing & ""
                            SQL = SQL & vbLf + "    , jy_etc1 = '" & SqlStr(eR.actUser & vbTab & eR.actDate) & "' "
                            SQL = SQL & vbLf + "WHERE jy_auto = " & jiAuto & " "
                            SQL = SQL & vbLf + "  AND jy_chart = '" & SqlStr(tlR.Chart) & "' "
                            SQL = SQL & vbLf + "  AND jy_ymd = '" & SqlStr(Ymd) & "' "
                            Call My_EXECUTE(myCon, SQL, DBNAME & tlR.Saup)
                        End If
                    End If
                End If
            End If
        End If

        ' From here nActing is reused for the header status, so the row status above no longer
        ' matters. The first query looks for qualifying rows that are not yet "1": rows that are
        ' not type M, have a code, are not bs "2" and are not dc "1".
        SQL = ""
        SQL = SQL & vbLf + "SELECT jy_auto "
        SQL = SQL & vbLf + "FROM " + JyTbl + " "
        SQL = SQL & vbLf + "WHERE jy_jrauto = " & tlR.jrAuto & " "
        SQL = SQL & vbLf + "  AND jy_chart = '" & SqlStr(tlR.Chart) & "' "
        SQL = SQL & vbLf + "  AND jy_ymd = '" & SqlStr(Ymd) & "' "
        SQL = SQL & vbLf + "  AND jy_gu <> 'M' "
        SQL = SQL & vbLf + "  AND jy_yscode <> '' "
        SQL = SQL & vbLf + "  AND jy_bs <> '2'"
        SQL = SQL & vbLf + "  AND jy_bilto <> '1' "
        SQL = SQL & vbLf + "  AND jy_dc <> '1' "
        ' If no qualifying row remains below "1", the header becomes "2"; this also holds when
        ' there are no qualifying rows at all.
        If My_SELECT(myCon, SQL, DBNAME & tlR.Saup).Rows.Count = 0 Then
            nActing = "2"
        Else

            SQL = ""
            SQL = SQL & vbLf + "SELECT jy_auto"
            SQL = SQL & vbLf + "FROM " + JyTbl + " "
            SQL = SQL & vbLf + "WHERE jy_jrauto = " & tlR.jrAuto & " "
            SQL = SQL & vbLf + "  AND jy_chart = '" & SqlStr(tlR.Chart) & "' "
            SQL = SQL & vbLf + "  AND jy_ymd = '" & SqlStr(Ymd) & "' "
            SQL = SQL & vbLf + "  AND jy_gu <> 'M' "
            SQL = SQL & vbLf + "  AND jy_yscode <> '' "
            SQL = SQL & vbLf + "  AND jy_bs <> '2'"
            ' The second query checks whether any qualifying row has started. Worked example: rows
            ' with jy_bilto 1, 2 and 0 fail the first test, match here, and give "1". Rows that
            ' are all 0 give "0".
            SQL = SQL & vbLf + "  AND jy_bilto >= 1 "
            SQL = SQL & vbLf + "  AND jy_dc <> '1' "
            If My_SELECT(myCon, SQL, DBNAME & tlR.Saup).Rows.Count = 0 Then
                nActing = "0"
            Else
                nActing = "1"
            End If
        End If

        ' The recomputed status is written for this header, chart and date.
        SQL = ""
        SQL = SQL & vbLf + "UPDATE " + jrTbl + " SET "
        SQL = SQL & vbLf + "      jr_etc4 = '" & nActing & "' "
        SQL = SQL & vbLf + "WHERE jr_auto = " & tlR.jrAuto & " "
        SQL = SQL & vbLf + "  AND jr_chart = '" & SqlStr(tlR.Chart) & "' "
        SQL = SQL & vbLf + "  AND jr_ymd = '" & SqlStr(Ymd) & "' "
        Call My_EXECUTE(myCon, SQL, DBNAME & tlR.Saup)

    End Sub

    ''' <summary>
    ''' A null reference or DBNull becomes an empty string. Otherwise the text is escaped with
    ''' MySqlHelper.EscapeString for use inside a single-quoted literal. Callers add the quotes
    ''' themselves, and numeric values such as Dup and mdAuto are concatenated without this call.
    ''' </summary>
    Private Shared Function SqlStr(ByVal value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then Return ""
        Return MySqlHelper.EscapeString(CStr(value))
    End Function

    ''' <summary>
    ''' Fills the ward, group, doctor and unit combo boxes, sets the default type filters, and makes
    ''' columns C1 to C6 of the "조회" sheet into checkboxes.
    ''' </summary>
    Public Sub Environment_Setting()
        Dim sp As FarPoint.Win.Spread.SheetView

        '기간
        ActingDate.Text = Date.Now

        '병동검색
        Call MCombox_Bsbase(com_bydong)
        ' Group and ward combos are filled before the doctor combo, which depends on the date set
        ' just above.
        Call MCombox_Group(com_group)

        ' The doctor list is built for the date already placed in ActingDate, so that assignment
        ' must come first.
        Call MCombox_Doctor(com_jinchal, Format(ActingDate.Value, "yyyyMMdd"), False, Hanbang, True)

        '사업자
        Call MCombox_Saup(com_saup, lab_saup, Hanbang)

        ' The explicit Checked assignments follow the handler call, so they fix the final state:
        ' only types 1 and 2 stay selected.
        If ToyakRecord = False Then
            chk_Type0_Click(Nothing, Nothing)
            chk_Type0.Checked = False
            chk_Type1.Checked = True
            chk_Type2.Checked = True
            chk_Type3.Checked = False
            chk_Type4.Checked = False
            chk_Type5.Checked = False
            chk_Type6.Checked = False
        End If

        sp = spr_ActingList.Sheets("조회")
        ' The same column names C1 to C6 that toyakSave reads are given checkbox cells here, one
        ' per administration slot.
        sp.Columns("C1").CellType = SpreadCheckBoxCellType()
        sp.Columns("C2").CellType = SpreadCheckBoxCellType()
        sp.Columns("C3").CellType = SpreadCheckBoxCellType()
        sp.Columns("C4").CellType = SpreadCheckBoxCellType()
        sp.Columns("C5").CellType = SpreadCheckBoxCellType()
        sp.Columns("C6").CellType = SpreadCheckBoxCellType()

        ' 항목 숨기기
        sp.Columns(sp.Columns("항").Index, sp.Columns("oYongbup").Index).Visible = False

        ' Clearing the local reference releases only this variable, not the sheet itself.
        sp = Nothing
    End Sub


End Class
