' Records pickup status for prescription rows that are spread across monthly tables, whose names
' are a prefix plus the first six characters of a Ymd value. jyPickupSave walks PULTBL rows and
' stamps the matching jy, ch/hch and (optionally) ji rows. jrPickupSave walks the PUTBL rows of a
' chart, and jrPickupedSeek derives each jr row's status from its jy rows. jrPickupedChecked reads
' the earlier user/time history, which is then extended and written back before gdSave runs.
' mdSave copies a PUTBL header into md and mdlog (or hmd and hmdlog). The shared Hanbang flag
' picks both the table prefixes and which per-Saup database directory is used.
Imports cspModCommon.modCommon
Imports cspControls.controlCommon
Imports cspModComRecord.ComRec
Imports cspModComSpread
Imports cspCalculateStructure.Structure_CalcProgram
Imports cspDrawPrint
Imports cspCalculateStructure
Imports cspModels

Partial Public Class frmBatchPickup : Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Every string placed inside single quotes in this file passes through here; Nothing becomes
    ''' an empty string and other values are escaped by MySqlHelper.EscapeString. Numeric values
    ''' such as pulAuto and jyAuto are concatenated without quoting.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

#Region "주사 픽업"
    ''' <summary>
    ''' For each PULTBL row with this pulAuto and Chart, oldest pul_ymd first, the pickup value, the
    ''' user/time pair and, when dcPickup is set, dcIndex are written to that row's jy and ch
    ''' tables. When Setup204 is "Y", they are also written to the ji row that jiAutoSeek finds.
    ''' </summary>
    Private Sub jyPickupSave(ByVal pulAuto As Double, ByVal Saup As String, ByVal Chart As String, ByVal puUser As String, ByVal puDate As String, ByVal tPickuped As String, _
                             ByVal dcIndex As String, Optional ByVal dcPickup As Boolean = False)

        Dim Ro As Integer = 0

        Dim puRs As New DataTable
        Dim jyRs As New DataTable

        Dim SqlErr As Boolean = True
        Dim Sql As String = ""
        Dim pickupTbl As String = ""
        Dim jyTbl As String = ""
        Dim chTbl As String = ""

        Dim jrAuto As Double = 0
        Dim jyAuto As Double = 0

        Dim Ymd As String = ""
        Dim ysCode As String = ""
        Dim ysMyung As String = ""
        Dim Ilto As Double = 0
        Dim Haesu As Integer = 0
        Dim Yongbup As String = ""
        Dim Chamgo As String = ""
        Dim hCode As String = ""
        Dim mCode As String = ""
        Dim addOrder As String = ""

        Dim jiTbl As String = ""

        Dim jyIndex As Double = 0

        Dim TeYmd As String = ""

        Dim Sign As String = ""
        Dim Memo As String = ""
        Dim Dilto As Integer = 0

        '01. pulAuto 에 해당하는 내역을 가져온다. 정렬은 작은 날짜부터 처리한다.
        Sql = ""
        Sql = Sql & vbLf & "SELECT * FROM " & PULTBL & " "
        Sql = Sql & vbLf & "WHERE pul_auto = " & pulAuto & " "
        Sql = Sql & vbLf & "  AND pul_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & vbLf & "ORDER BY pul_ymd ASC, pul_jyauto ASC "
        ' PULTBL is read from WSREC.DBDir; an empty result leaves every table untouched.
        puRs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If puRs.Rows.Count > 0 Then

            '02. Loop를 돌면서 jrAuto 에 해당하는 투약내역을 찾아 jyIndex를 seek한다.
            For Each r As DataRow In puRs.Rows
                ' The numeric columns go through CDbl/CInt, so they must hold values. The text
                ' columns are appended to "" before Trim, so a null becomes an empty string.
                jrAuto = CDbl(r("pul_jrauto"))
                jyAuto = CDbl(r("pul_jyauto"))
                Ymd = Trim(r("pul_ymd") & "")
                ysCode = Trim(r("pul_yscode") & "")
                ysMyung = Trim(r("pul_ysmyung") & "")
                Ilto = CDbl(r("pul_ilto"))
                Haesu = CInt(r("pul_haesu"))
                Yongbup = Trim(r("pul_yongbup") & "")
                Chamgo = Trim(r("pul_chamgo") & "")
                hCode = Trim(r("pul_hcode") & "")
                mCode = Trim(r("pul_mcode") & "")
                addOrder = Trim(r("pul_addorder"))

                ' Only the first six characters of Ymd are used, so rows whose Ymd shares that
                ' prefix hit the same jy, ji and ch tables. A shorter Ymd is used whole by Left.
                pickupTbl = "jy" & Microsoft.VisualBasic.Left(Ymd, 6)
                jiTbl = "ji" & Microsoft.VisualBasic.Left(Ymd, 6)
                chTbl = IIf(Hanbang = False, "ch", "hch") & Microsoft.VisualBasic.Left(Ymd, 6)

                '03. 해당 테이블에 픽업내역을 업데이트한다.
                Sql = ""
                Sql = Sql & vbLf & "UPDATE " & pickupTbl & " SET "
                ' When dcPickup is set, the dcIndex assignment ends with a comma because jy_dilto
                ' always follows, which keeps the SET list valid in both cases.
                If dcPickup Then
                    Sql = Sql & vbLf & "  jy_etc11 = '" & SqlText(dcIndex) & "', "
                End If
                Sql = Sql & vbLf & "  jy_dilto = 1, "
                Sql = Sql & vbLf & "  jy_bs = '" & SqlText(tPickuped) & "', "
                ' The user and time are joined by a tab; jrPickupedChecked splits jr_etc5 on the
                ' same tab.
                Sql = Sql & vbLf & "  jy_etc5 = '" & SqlText(puUser & vbTab & puDate) & "' "
                ' Val turns "2" into 2, so jy_changeorder and jy_etc15 are reset to '0'; "0", ""
                ' or any non-numeric text gives 0 and leaves them as they are.
                If Val(tPickuped) > 0 Then
                    Sql = Sql & vbLf & "  , jy_changeorder = '0' "
                    Sql = Sql & vbLf & "  , jy_etc15 = '0' "
                End If
                Sql = Sql & vbLf & "  WHERE jy_auto = " & jyAuto & " "
                Sql = Sql & vbLf & "  AND jy_chart = '" & SqlText(Chart) & "' "
                Sql = Sql & vbLf & "  AND jy_ymd = '" & SqlText(Ymd) & "' "
                ' The jy table lives in the per-Saup database (JinryoDir & Saup, or MisDir & Saup
                ' when Hanbang is set), while the ch table below is updated in WSREC.DBDir.
                My_EXECUTE(myCon, Sql, IIf(Hanbang = False, WSREC.JinryoDir & Saup, WSREC.MisDir & Saup))

                Sql = ""
                Sql = Sql & vbLf & " UPDATE " & chTbl & " SET "
                If dcPickup Then
                    Sql = Sql & vbLf & " ch_etc7 = '" & SqlText(dcIndex) & "', "
                End If
                Sql = Sql & vbLf & "  ch_etc3 = '" & SqlText(tPickuped) & " '"
                Sql = Sql & vbLf & "  WHERE ch_jyauto = " & jyAuto & " "
                Sql = Sql & vbLf & "  AND ch_chart = '" & SqlText(Chart) & "' "
                Sql = Sql & vbLf & "  AND ch_ymd = '" & SqlText(Ymd) & "' "
                My_EXECUTE(myCon, Sql, WSREC.DBDir)

                '04. setup 테이블에 의료법 옵션이 있을 경우 해당 내역을 업데이트한다.
                If UCase(WSREC.Setup204) = "Y" Then
                    ' jiAutoSeek supplies the ji row key; the ji update below runs only when it
                    ' returns a value above zero.
                    jyIndex = modDataSeek.jiAutoSeek(DBNAME, jiTbl, jrAuto, Saup, Ymd, ysCode, jyAuto, "")
                    If jyIndex > 0 Then
                        Sql = ""
                        Sql = Sql & vbLf & "UPDATE " & jiTbl & " SET "
                        If dcPickup Then
                            Sql = Sql & vbLf & "  jy_etc11 = '" & SqlText(dcIndex) & "', "
                        End If
                        Sql = Sql & vbLf & "  jy_dilto = 1, "
                        Sql = Sql & vbLf & "  jy_bs = '" & SqlText(tPickuped) & "', "
                        Sql = Sql & vbLf & "  jy_etc5 = '" & SqlText(puUser & vbTab & puDate) & "' "
                        If Val(tPickuped) > 0 Then
                            Sql = Sql & vbLf & "  , jy_changeorder = '0' "
                            Sql = Sql & vbLf & "  , jy_etc15 = '0' "
                        End If
                        ' The ji row is matched by the key jiAutoSeek returned, not by jyAuto,
                        ' while the SET values mirror the jy update above.
                        Sql = Sql & vbLf & "  WHERE jy_auto = " & jyIndex & " "
                        Sql = Sql & vbLf & "  AND jy_chart = '" & SqlText(Chart) & "' "
                        Sql = Sql & vbLf & "  AND jy_ymd = '" & SqlText(Ymd) & "' "
                        My_EXECUTE(myCon, Sql, IIf(Hanbang = False, WSREC.JinryoDir & Saup, WSREC.MisDir & Saup))
                    End If
                End If
            Next


        End If
        puRs = Nothing

    End Sub

#End Region

#Region "의사처방 픽업"
    ''' <summary>
    ''' Copies the header fields of the PUTBL entry for jrAuto, Chart and Ymd, together with the
    ''' passed order fields, into md then mdlog (hmd and hmdlog when Hanbang is set). Nothing is
    ''' written when PUTBL has no such entry.
    ''' </summary>
    Private Sub mdSave(ByVal jrAuto As Double, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String, ByVal jyAuto As Double, _
                       ByVal ysCode As String, ByVal ysMyung As String, ByVal Ilto As Double, ByVal Haesu As Integer, _
                       ByVal Yongbup As String, ByVal Chamgo As String, ByVal hCode As String, ByVal mCode As String)

        Dim Rs As New DataTable
        Dim SqlErr As Boolean = True
        Dim Sql As String = ""
        Dim Yuhyung As String = ""
        Dim Jinchal As String = ""
        Dim FiYmd As String = ""
        Dim TeYmd As String = ""
        Dim suName As String = ""
        Dim bsCode As String = ""
        Dim tAuto As Long = 0
        Dim Ro As Integer = 0
        Dim Sankey As String = ""
        Dim Pressure As String = ""
        Dim Pulse As String = ""
        Dim Re As String = ""
        Dim remark As String = ""
        Dim Temp As String = ""
        Dim Sign As String = ""
        Dim Memo As String = ""
        Dim seNumber As Double = 0
        Dim SekirMang As String = ""
        Dim mdTbl As String = ""

        Dim dup As Double = 0
        Dim tauto1 As Double = 0
        Dim cYoung As String = ""
        Dim Dilto As Integer = 0

        Dim lisCode As Double = 0
        Dim autosang As String = ""

        Dim Jiyoug() As TimeStampRecord = Nothing
        ' ReDim Preserve gives indices 0 to 6; timeStamp1 fills the array, and only slots 1 to 6
        ' feed the six chk/user/time column groups.
        ReDim Preserve Jiyoug(6)

        ' Any runtime error jumps to L0 and is only logged, so a failure after the md write leaves
        ' that row without its mdlog row.
        On Error GoTo L0

#Region "jrAuto에 해당하는 내역이 있는지 살펴본다."
        Sql = ""
        Sql = Sql & vbLf & "SELECT * FROM " & PUTBL & " "
        Sql = Sql & vbLf & " WHERE pu_jrauto = " & jrAuto & " "
        Sql = Sql & vbLf & " AND pu_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & vbLf & " AND pu_ymd = '" & SqlText(Ymd) & "' "
        Rs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Rs.Rows.Count > 0 Then
            ' Each row overwrites the same variables, so with several matching rows the last one's
            ' header values are used.
            For Each r As DataRow In Rs.Rows
                Yuhyung = Trim(r("pu_yuhyung") & "")
                Jinchal = Trim(r("pu_jinchal") & "")
                FiYmd = Trim(r("pu_fibymd") & "")
                TeYmd = Trim(r("pu_teymd") & "")
                suName = Trim(r("pu_suname") & "")
                bsCode = Trim(r("pu_bscode") & "")
            Next r

            '처방구분
            If Trim(hCode) = "03" Then
                ' Only hCode "03" and "04" build a Sankey. For example, hCode "03" with Yongbup
                ' "ab" gives "13ab", and Mid(Sankey, 3) recovers "ab" for timeStamp1 and md_etc2.
                ' Any other hCode leaves Sankey empty.
                Sankey = "13" & Yongbup
            ElseIf Trim(hCode) = "04" Then
                Sankey = "14" & Yongbup
            End If

            '최종 처방구분을 한번더 check한다.
            Yongbup = YongbupNameSeek1(Sankey)

            '시간순서를 정리한다.
            Call timeStamp1(hCode, Haesu, Trim(Mid(Sankey, 3)), Jiyoug)

            ' tauto1 comes from mdMaxDupSeek and is stored as md_dup in both the md and the mdlog
            ' rows.
            tauto1 = modDataSeek.mdMaxDupSeek(Saup, Chart, Ymd, Hanbang)
            mdTbl = IIf(Hanbang = False, "md", "hmd")

            ' md_auto is NULL so the table assigns a new key. REPLACE INTO removes any existing
            ' row that clashes on a unique key before inserting. md_ilto and md_haesu are written
            ' as quoted text.
            Sql = ""
            Sql = Sql & vbLf & "REPLACE INTO  " & mdTbl
            Sql = Sql & vbLf & " ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd, md_ilto, md_haesu, md_hcode, "
            Sql = Sql & vbLf & " md_mcode, md_yongbup, md_chamgo, md_yscode, md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3, md_user3, md_time3, md_chk4, md_user4, md_time4, md_chk5, md_user5, "
            Sql = Sql & vbLf & " md_time5, md_chk6, md_user6, md_time6, md_username, md_jyauto, md_etc1, md_etc2, md_etc3, md_etc4, md_etc5, md_dc, md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6, "
            Sql = Sql & vbLf & " md_cert1, md_cert2, md_cert3, md_cert4, md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
            Sql = Sql & vbLf & " VALUES ( "
            Sql = Sql & vbLf & " NULL, '" & SqlText(Saup) & "', '" & SqlText(Chart) & "', '" & SqlText(FiYmd) & "', '" & SqlText(Ymd) & "', " & tauto1 & ", '" & SqlText(TeYmd) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Yuhyung) & "', '" & SqlText(bsCode) & "', '" & SqlText(Jinchal) & "', '" & SqlText(suName) & "', '', "
            Sql = Sql & vbLf & " '" & SqlText(mUsrR.Name) & "', ' ', '" & Ilto & "', '" & Haesu & "', '" & SqlText(hCode) & "', '" & SqlText(mCode) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Yongbup) & "', '" & SqlText(Chamgo) & "', '" & SqlText(ysCode) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(1).Chk) & "', '" & SqlText(Jiyoug(1).User) & "', '" & SqlText(Jiyoug(1).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(2).Chk) & "', '" & SqlText(Jiyoug(2).User) & "', '" & SqlText(Jiyoug(2).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(3).Chk) & "', '" & SqlText(Jiyoug(3).User) & "', '" & SqlText(Jiyoug(3).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(4).Chk) & "', '" & SqlText(Jiyoug(4).User) & "', '" & SqlText(Jiyoug(4).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(5).Chk) & "', '" & SqlText(Jiyoug(5).User) & "', '" & SqlText(Jiyoug(5).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(6).Chk) & "', '" & SqlText(Jiyoug(6).User) & "', '" & SqlText(Jiyoug(6).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(USERNAME) & "', " & jyAuto & ", '" & SqlText(ysMyung) & "', '" & SqlText(Trim(Mid(Sankey, 3))) & "', '', '', '', "
            Sql = Sql & vbLf & " '0', NULL, NULL, NULL, NULL, NULL, NULL, "
            Sql = Sql & vbLf & " '', '', '', '', '', '', '', '', '', '', ''  ) "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)

            ' mdAutoSeek runs after the md insert and looks up by jyAuto, so the log row gets
            ' whatever md_auto it finds for this order.
            tAuto = modDataSeek.mdAutoSeek(Saup, Chart, Ymd, jyAuto, Hanbang)
            mdTbl = IIf(Hanbang = False, "mdlog", "hmdlog")

            ' Same column list and values as the md insert except md_auto, which carries tAuto
            ' instead of NULL.
            Sql = ""
            Sql = Sql & vbLf & "REPLACE INTO   " & mdTbl
            Sql = Sql & vbLf & " ( md_auto, md_saup, md_chart, md_ibymd, md_ymd, md_dup, md_teymd, md_yuhyung, md_bscode, md_jinchal, md_suname, md_jumin, md_nurse, md_weymd, md_ilto, md_haesu, md_hcode, "
            Sql = Sql & vbLf & " md_mcode, md_yongbup, md_chamgo, md_yscode, md_chk1, md_user1, md_time1, md_chk2, md_user2, md_time2, md_chk3, md_user3, md_time3, md_chk4, md_user4, md_time4, md_chk5, md_user5, "
            Sql = Sql & vbLf & " md_time5, md_chk6, md_user6, md_time6, md_username, md_jyauto, md_etc1, md_etc2, md_etc3, md_etc4, md_etc5, md_dc, md_sign1, md_sign2, md_sign3, md_sign4, md_sign5, md_sign6, "
            Sql = Sql & vbLf & " md_cert1, md_cert2, md_cert3, md_cert4, md_cert5, md_cert6, md_etc6, md_etc7, md_etc8, md_etc9, md_etc10 ) "
            Sql = Sql & vbLf & " VALUES ( "
            Sql = Sql & vbLf & " " & tAuto & ", '" & SqlText(Saup) & "', '" & SqlText(Chart) & "', '" & SqlText(FiYmd) & "', '" & SqlText(Ymd) & "', " & tauto1 & ", '" & SqlText(TeYmd) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Yuhyung) & "', '" & SqlText(bsCode) & "', '" & SqlText(Jinchal) & "', '" & SqlText(suName) & "', '', "
            Sql = Sql & vbLf & " '" & SqlText(mUsrR.Name) & "', ' ', '" & Ilto & "', '" & Haesu & "', '" & SqlText(hCode) & "', '" & SqlText(mCode) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Yongbup) & "', '" & SqlText(Chamgo) & "', '" & SqlText(ysCode) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(1).Chk) & "', '" & SqlText(Jiyoug(1).User) & "', '" & SqlText(Jiyoug(1).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(2).Chk) & "', '" & SqlText(Jiyoug(2).User) & "', '" & SqlText(Jiyoug(2).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(3).Chk) & "', '" & SqlText(Jiyoug(3).User) & "', '" & SqlText(Jiyoug(3).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(4).Chk) & "', '" & SqlText(Jiyoug(4).User) & "', '" & SqlText(Jiyoug(4).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(5).Chk) & "', '" & SqlText(Jiyoug(5).User) & "', '" & SqlText(Jiyoug(5).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(Jiyoug(6).Chk) & "', '" & SqlText(Jiyoug(6).User) & "', '" & SqlText(Jiyoug(6).tTime) & "', "
            Sql = Sql & vbLf & " '" & SqlText(USERNAME) & "', " & jyAuto & ", '" & SqlText(ysMyung) & "', '" & SqlText(Trim(Mid(Sankey, 3))) & "', '', '', '', "
            Sql = Sql & vbLf & " '0', NULL, NULL, NULL, NULL, NULL, NULL, "
            Sql = Sql & vbLf & " '', '', '', '', '', '', '', '', '', '', ''  ) "
            My_EXECUTE(myCon, Sql, WSREC.DBDir)


        End If
#End Region

        Rs = Nothing
        ' Exit Sub keeps the normal path from falling into the L0 error handler.
        Exit Sub
L0:
        ErrLog2(Err.Description, True)

    End Sub

#End Region

#Region "첩약 픽업"
    ''' <summary>
    ''' For every PUTBL row of the chart, in pu_ymd then pu_jrauto order, this works out the jr
    ''' row's pickup status and history, writes them to the jr table of that row's month, and then
    ''' calls gdSave.
    ''' </summary>
    Private Sub jrPickupSave(ByVal Saup As String, ByVal Chart As String)

        Dim jrTbl As String = ""
        Dim jyTbl As String = ""
        Dim JrRs As New DataTable
        Dim Sql As String = ""
        Dim SqlErr As Boolean = True
        Dim Ro As Integer = 0
        Dim JrAuto As Double = 0
        Dim JrYmd As String = ""
        Dim JrYjYmd As String = ""
        Dim Gubun As String = ""
        Dim WorkTime As String = ""
        Dim WorkMan As String = ""

        Dim puUser As String = ""
        Dim puDate As String = ""
        Dim Pickuped As String = ""
        Dim jrYmd6 As String = ""
        Dim Jr4 As String = ""
        Dim Gbn As String = ""
        Dim Jr17 As String = ""
        Dim Yoyag As Integer = 0
        Dim cYoung As String = ""

        Sql = " SELECT * FROM " & PUTBL & " "
        Sql = Sql & " WHERE pu_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & " ORDER BY pu_ymd ASC, pu_jrauto ASC "
        ' An empty PUTBL result returns at once without touching any jr table.
        JrRs = My_SELECT(myCon, Sql, WSREC.DBDir)
        If JrRs.Rows.Count = 0 Then
            JrRs = Nothing
            Exit Sub
        End If

        jrYmd6 = ""
        For Each r As DataRow In JrRs.Rows
            JrAuto = r("pu_jrauto")
            JrYmd = Trim(r("pu_ymd") & "")
            Gbn = Trim(r("pu_addorder"))
            ' Table names are rebuilt only when the six-character month prefix changes, because
            ' the rows arrive sorted by date.
            If Trim(jrYmd6) <> Microsoft.VisualBasic.Left(JrYmd, 6) Then
                jrTbl = "jr" & Microsoft.VisualBasic.Left(JrYmd, 6)
                jyTbl = "jy" & Microsoft.VisualBasic.Left(JrYmd, 6)
                jrYmd6 = Microsoft.VisualBasic.Left(JrYmd, 6)
            End If

            '일단 투약내역이 있는지 살펴본다.
            Jr4 = "0"
            Pickuped = jrPickupedSeek(JrAuto, Saup, Chart, JrYmd, jyTbl, Jr4)

            ' This fills puUser and puDate with the history stored in jr_etc5; its return value is
            ' ignored.
            Call jrPickupedChecked(JrAuto, Saup, Chart, JrYmd, jrTbl, puUser, puDate)

            ' This is a string comparison: "" and "0" sort below "1" and clear the history. "1" or
            ' "2" appends the current ID and time with ":", so a stored user "u1" followed by
            ' current ID "u2" becomes "u1:u2".
            If Trim(Pickuped) < "1" Then
                puUser = ""
                puDate = ""
            Else
                If Trim(puUser) = "" Then
                    puUser = mUsrR.ID
                Else
                    puUser = puUser & ":" & mUsrR.ID
                End If
                If Trim(puDate) = "" Then
                    ' The timestamp is 14 digits in yyyyMMddHHmmss form.
                    puDate = Format(Now, "yyyyMMddHHmmss")
                Else
                    puDate = puDate & ":" & Format(Now, "yyyyMMddHHmmss")
                End If
            End If


            ' jr_etc3, jr_etc4 and jr_etc5 are the fields jrPickupedSeek's results and
            ' jrPickupedChecked's reader correspond to, so the next run reads back this history.
            Sql = " UPDATE " & jrTbl & " SET "
            Sql = Sql & " jr_etc3 = '" & SqlText(Pickuped) & "' , "
            Sql = Sql & " jr_etc4 = '" & SqlText(Jr4) & "', "
            Sql = Sql & " jr_etc5 = '" & SqlText(puUser & vbTab & puDate) & "' "
            ' The jr_gyobu reset applies only when the PUTBL row's pu_addorder is "1".
            If Gbn = "1" Then
                Sql = Sql & " ,jr_gyobu = '0' "
            End If
            Sql = Sql & " WHERE jr_auto = " & JrAuto & " "
            Sql = Sql & " AND jr_chart = '" & SqlText(Chart) & "' "
            Sql = Sql & " AND jr_ymd = '" & SqlText(JrYmd) & "' "
            My_EXECUTE(myCon, Sql, IIf(Hanbang = False, WSREC.JinryoDir & Saup, WSREC.MisDir & Saup))

            gdSave(Chart, JrAuto, JrYmd)
        Next


        JrRs = Nothing


    End Sub


    Private Function jrPickupedSeek(ByVal jrAuto As Double, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String, ByVal JyTbl As String, ByRef Jr4 As String) As String

        Dim Rs As New DataTable
        Dim Sql As String = ""
        Dim ret As String = ""
        Dim Jr6 As Integer = 0

        ret = ""
        ' The return is "2" when every counted jy row has jy_bs >= '1', "1" when only some do, and
        ' "0" when none do. Jr4 is "2" when every row has jy_bilto >= 1, "1" when only some do, and
        ' "0" when none do. With no countable rows, both are "2".
        Sql = " SELECT IFNULL(jy_bs, '0') jy_bs, IFNULL(jy_bilto, 0) jy_bilto FROM " & JyTbl & " "
        ' Only jy rows of this jr entry that are not 'M', have a yscode and are not DC'd are
        ' counted. The IFNULL defaults make a null count as not picked up.
        Sql = Sql & " WHERE jy_jrauto = " & jrAuto & " "
        Sql = Sql & " AND jy_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & " AND jy_ymd = '" & SqlText(Ymd) & "' "
        Sql = Sql & " AND jy_gu <> 'M' "
        Sql = Sql & " AND jy_yscode <> '' "
        Sql = Sql & " AND jy_dc <> '1' "
        Rs = My_SELECT(myCon, Sql, IIf(Hanbang = False, WSREC.JinryoDir & Saup, WSREC.MisDir & Saup))
        If Rs.Rows.Count > 0 Then
            Dim ReJr4 As Boolean = True '모든 설정을 2로... 한다.
            Dim ReJr6 As Boolean = True '모든 설정을 2로... 한다.
            Dim PickupedChecked As Boolean = False '픽업내역이 있는지 여부

            ' DataTable.Select compares jy_bs as text. For example, rows with jy_bs "0" and "1"
            ' clear ReJr4 and set PickupedChecked, so the return is "1".
            If Rs.Select("jy_bs < '1' ").Length > 0 Then
                ReJr4 = False
            End If
            If Rs.Select("jy_bilto < 1 ").Length > 0 Then
                ReJr6 = False
            End If

            If Rs.Select("jy_bs >= '1' ").Length > 0 Then
                PickupedChecked = True
            End If

            ' Jr6 counts the rows with jy_bilto of at least 1; it decides "1" versus "0" when not
            ' every row qualifies.
            Jr6 = Rs.Select("jy_bilto >= 1 ").Length

            If ReJr4 = True Then
                ret = "2"
            Else
                ret = IIf(PickupedChecked = True, "1", "0")
            End If

            If ReJr6 = True Then
                Jr4 = "2"
            Else
                Jr4 = IIf(Jr6 > 0, "1", "0")
            End If

            Rs.Dispose()
        Else
            '투약내역이 하나도 없는 경우
            ret = "2"
            Jr4 = "2"
        End If
        Rs = Nothing

        jrPickupedSeek = ret
    End Function

    ''' <summary>
    ''' Reads jr_etc3 and jr_etc5 of the first non-DC'd jr row and passes the stored user and time
    ''' back through puUser and puDate. When no row matches, both are cleared.
    ''' </summary>
    Private Function jrPickupedChecked(ByVal jrAuto As Double, ByVal Saup As String, ByVal Chart As String, ByVal Ymd As String, ByVal jrTbl As String, ByRef puUser As String, ByRef puDate As String) As String

        Dim Rs As New DataTable
        Dim Sql As String = ""
        Dim ret As String = ""
        Dim Jr4 As Integer = 0
        Dim pickuped As String = ""
        Dim piUser As String = ""
        Dim piDate As String = ""
        Dim piStr As String = ""
        Dim pi() As String = Nothing

        Sql = " SELECT jr_etc3, jr_etc5 FROM " & jrTbl & " "
        Sql = Sql & " WHERE jr_auto = " & jrAuto & " "
        Sql = Sql & " AND jr_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & " AND jr_ymd = '" & SqlText(Ymd) & "' "
        Sql = Sql & " AND jr_dc <> '1' "

        Rs = My_SELECT(myCon, Sql, IIf(Hanbang = False, WSREC.JinryoDir & Saup, WSREC.MisDir & Saup))
        If Rs.Rows.Count = 0 Then
            puUser = ""
            puDate = ""
            Rs = Nothing
            Return False
        End If

        pickuped = Trim(Rs.Rows(0).Item("jr_etc3") & "")
        piStr = Trim(Rs.Rows(0).Item("jr_etc5") & "")
        ' With a pickup value below "1" as text, the history is cleared. Otherwise it is taken
        ' from jr_etc5.
        If Trim(pickuped) < "1" Then
            puUser = ""
            puDate = ""
        Else
            If Trim(piStr) <> "" Then
                pi = Split(piStr, vbTab)
                ' Only the first two tab-separated parts are used, so "u1:u2<tab>t1:t2" gives
                ' puUser "u1:u2" and puDate "t1:t2". An empty jr_etc5, or one with no tab, leaves
                ' puUser and puDate as the caller passed them.
                If UBound(pi) > 0 Then
                    puUser = pi(0)
                    puDate = pi(1)
                End If
            End If
        End If

        Rs = Nothing
        Return True
    End Function

#End Region


End Class
