Imports cspModCommon.modCommon
Imports MySql.Data.MySqlClient

Partial Public Class frmBatchPickup
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Returns an empty string for Nothing so callers can concatenate the result directly.
    ''' Otherwise MySqlHelper.EscapeString escapes quotes and backslashes, so the value can sit
    ''' inside a single-quoted SQL literal.
    ''' </summary>
    Private Shared Function EscapeText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function


    ''' <summary>
    ''' Selects the period's records, joined to it and ich, and writes one header row per record
    ''' into PUTBL. Then it calls pickupRead for each record to copy its detail lines into PULTBL.
    ''' It returns False only when the select finds no rows. pulAuto is passed by reference, so the
    ''' counter that pickupRead advances carries across every record in the batch.
    ''' </summary>
    Private Function pickupList(ByVal Saup As String, ByVal Symd As String, ByVal Eymd As String, ByVal bDong As String, ByVal sortType As String,
                                ByVal inPickuped As String, ByVal hStr As String, ByVal jrTbl As String, ByVal JyTbl As String, ByRef pulAuto As Double,
                                Optional ByVal sJinchal As String = "00", Optional ByVal nOrderDay As String = "", Optional ByVal inOrderDay As Boolean = False,
                                Optional ByVal dcPickup As Boolean = False,
                                Optional ByVal stationSql As String = "", Optional ByVal sChart As String = "", Optional ByVal sGroup As String = "00",
                                Optional ByVal DayCnt As Integer = 0) As Boolean

        Dim Myrs As New DataTable
        Dim IpdWonView(5) As TimeStampRecord
        Dim SQL As String

        ' Per-row working values. Each one is reassigned from the current row on every pass,
        ' except ibChk and teChk, which are handed to IbwonJinchal.
        Dim tChart = "", tYuhyung As String = "", tJinchal As String = "", tYmd As String = ""
        Dim fYmd As String = ""
        Dim iYmd As String = ""
        Dim tSuname As String = ""
        Dim tJumin As String = ""
        Dim tSex As String = ""
        Dim tAge As String = ""
        Dim tBs As String = ""
        Dim teYmd As String = ""
        Dim SocName As String = ""
        Dim SocNum As String = ""
        Dim dcGu As String = ""
        Dim jrAuto As Double = 0
        Dim sisul As String = ""
        Dim ibChk As String = ""
        Dim teChk As String = ""
        Dim tGyobu As String = ""
        Dim findIdx As Long = 0
        Dim yoyang As String = ""
        Dim jyymd As String = ""

        SQL = ""
        SQL = SQL & vbLf & "SELECT * "
        ' The three tables are listed with commas and joined by the WHERE conditions that follow.
        SQL = SQL & vbLf & "FROM " & jrTbl & ", " & WSREC.DBDir & ".it, " & WSREC.DBDir & ".ich  "
        SQL = SQL & vbLf & "WHERE it_chart = ch_chart "
        SQL = SQL & vbLf & " AND it_ibymd = ch_ibymd "
        SQL = SQL & vbLf & " AND it_chart = jr_chart "
        SQL = SQL & vbLf & " AND jr_weibgu = '1' "
        SQL = SQL & vbLf & " AND jr_ymd >= '" & EscapeText(Symd) & "' "
        SQL = SQL & vbLf & " AND jr_ymd <= '" & EscapeText(Eymd) & "' "
        ' Two stay cases are accepted. When it_gubun is not '2', the stay must have begun by Symd,
        ' with ch_gubun below '1' and an empty ch_endymd. When it_gubun is '2', Symd must fall
        ' inside both it_ibymd..it_teymd and ch_startymd..ch_endymd. Only Symd is tested here, not
        ' Eymd.
        SQL = SQL & vbLf & " AND (( it_gubun <> '2' AND it_ibymd <= '" & EscapeText(Symd) & "' AND ch_gubun < '1' AND ch_endymd = '' )  "
        SQL = SQL & vbLf & " OR ( it_gubun = '2' AND it_ibymd <= '" & EscapeText(Symd) & "' AND it_teymd >= '" & EscapeText(Symd) & "' AND ch_startymd <= '" & EscapeText(Symd) & "' AND ch_endymd >= '" & EscapeText(Symd) & "' )) "
        'station code 입력된것만
        If Trim(stationSql) <> "" Then
            ' stationSql is placed as-is inside IN ( ), so the caller must pass a comma-separated
            ' list of quoted codes. Only the first three characters of it_bscode are compared.
            SQL = SQL & vbLf & " AND LEFT(it_bscode, 3) IN ( " & stationSql & " ) "
        End If
        ' "00" means no filter for both sGroup and sJinchal, matching their default values.
        If Trim(sGroup) <> "00" Then
            SQL = SQL & vbLf & " AND it_group = '" & EscapeText(sGroup) & "' "
        End If
        If Trim(sJinchal) <> "00" Then
            SQL = SQL & vbLf & " AND jr_jinchal = '" & EscapeText(sJinchal) & "' "
        End If
        ' Hanbang picks the side of a string comparison on ch_kwamok. For example, '81' is taken
        ' when Hanbang is True, and '45' is taken when it is False.
        SQL = SQL & vbLf & " AND ch_kwamok  " & IIf(Hanbang = True, ">= '80'", "< '80'")
        If Trim(sChart) <> "" Then
            SQL = SQL & vbLf & " AND jr_chart = '" & EscapeText(sChart) & "' "
        End If
        '2019-03-20 오류번수 의료수가복사 없을 때 체크 추가
        If dcPickup = False Then
            ' These status and dc filters apply only when dcPickup is False. When it is True,
            ' record-level filtering is skipped and pickupRead filters the detail lines instead.
            ' Any value other than "1" or "2" adds no jr_etc3 condition.
            Select Case Trim(inPickuped)
                Case "1" '청구완료
                    SQL = SQL & vbLf & " AND jr_etc3 >= '1' "
                Case "2" '청구준비
                    SQL = SQL & vbLf & " AND jr_etc3 <> '2' "
            End Select

            SQL = SQL & vbLf & " AND jr_dc <> '1' "
        End If
        SQL = SQL & vbLf & " ORDER BY it_bscode ASC, it_chart ASC "

        ErrLog2(SQL, False)
        Myrs = My_SELECT(myCon, SQL, "")
        Bar.Value = 0
        ' On an empty result the function returns before setting Bar.Maximum, so the bar stays at
        ' zero.
        If Myrs.Rows.Count = 0 Then
            Myrs = Nothing
            pickupList = False
            Exit Function
        End If

        Bar.Maximum = Myrs.Rows.Count
        pickupList = True
        For i As Integer = 0 To Myrs.Rows.Count - 1
            ' Lets the form repaint Bar and handle other UI events while the loop runs.
            Application.DoEvents()
            findIdx += 1
            jrAuto = Myrs.Rows(i).Item("jr_auto")
            tChart = Trim(Myrs.Rows(i).Item("jr_chart") & "")
            tYuhyung = Trim(Myrs.Rows(i).Item("jr_yuhyung") & "")
            tJinchal = Trim(Myrs.Rows(i).Item("jr_jinchal") & "")
            tYmd = Trim(Myrs.Rows(i).Item("jr_ymd") & "")
            fYmd = Trim(Myrs.Rows(i).Item("it_fymd") & "")
            iYmd = Trim(Myrs.Rows(i).Item("it_ibymd") & "")
            tSuname = Trim(Myrs.Rows(i).Item("jr_suname") & "")
            tJumin = Trim(Myrs.Rows(i).Item("jr_birthday") & "")
            tBs = Trim(Myrs.Rows(i).Item("it_gubun") & "")
            teYmd = Trim(Myrs.Rows(i).Item("it_teymd") & "")

            IbwonJinchal(tChart, iYmd, tYmd, ibChk, teChk)

            tSex = Trim(Myrs.Rows(i).Item("jr_sex") & "")
            ' Age is measured at Symd, not at the record's own date. Val keeps only the leading
            ' numeric part of the first three characters returned by AgeCalculate.
            tAge = Val(Strings.Left(AgeCalculate(Symd, tJumin), 3))
            sisul = Trim(Myrs.Rows(i).Item("jr_etc3") & "")
            ' Normalizes the status. Anything other than "1" or "2", including empty, becomes "0";
            ' for example, "3" becomes "0".
            If Trim(sisul) <> "1" And Trim(sisul) <> "2" Then
                sisul = "0"
            End If
            dcGu = Trim(Myrs.Rows(i).Item("jr_etc5") & "")
            tGyobu = Trim(Myrs.Rows(i).Item("jr_gyobu"))
            SocName = ""
            SocNum = ""
            ' jr_etc5 is split on tabs. Only when at least two parts exist does the first go to
            ' SocName and the second to SocNum. For example, "A<tab>B" gives "A" and "B", while a
            ' value with no tab leaves both empty.
            If Trim(Myrs.Rows(i).Item("jr_etc5")) <> "" Then
                Dim tmp() As String = Split(Myrs.Rows(i).Item("jr_etc5"), vbTab)
                If UBound(tmp) > 0 Then
                    SocName = tmp(0)
                    SocNum = tmp(1)
                End If
            End If

            ' yoyang becomes "1" when the record date equals the admission date, and jyymd becomes
            ' "1" when it equals the it_teymd date. Both are otherwise "0", stored as text because
            ' the variables are Strings.
            yoyang = 0
            If Trim(iYmd) = Trim(tYmd) Then yoyang = 1
            jyymd = 0
            If Trim(teYmd) = Trim(tYmd) Then jyymd = 1

            SQL = ""
            ' REPLACE INTO means a row that collides on a unique key of PUTBL is replaced rather
            ' than causing a failure. This lets the same records be picked up again.
            SQL = SQL & vbLf & "REPLACE INTO " & PUTBL & " "
            SQL = SQL & vbLf & " ( pu_jrauto, pu_saup, pu_weibgu, pu_chart, pu_yuhyung, pu_jinchal, pu_ymd, pu_pickuped, pu_fibymd, pu_ibymd, pu_teymd, pu_ibchk, pu_techk, pu_suname, pu_jumin, pu_sex, pu_age, pu_bscode, "
            SQL = SQL & vbLf & " pu_user, pu_date, pu_addorder ) "
            SQL = SQL & vbLf & " VALUES ( "
            ' The values are positional and must stay in the same order as the column list above.
            ' jrAuto goes in unquoted as a number, and pu_weibgu is always '1'.
            SQL = SQL & vbLf & " " & jrAuto & ", '" & EscapeText(Saup) & "', '1',  '" & EscapeText(tChart) & "', '" & EscapeText(tYuhyung) & "', '" & EscapeText(tJinchal) & "', "
            SQL = SQL & vbLf & " '" & EscapeText(tYmd) & "', '" & EscapeText(sisul) & "', '" & EscapeText(fYmd) & "', '" & EscapeText(iYmd) & "', '" & EscapeText(teYmd) & "', '" & EscapeText(yoyang) & "', "
            SQL = SQL & vbLf & " '" & EscapeText(jyymd) & "', '" & EscapeText(tSuname) & "', '', '" & EscapeText(tSex) & "', '" & EscapeText(tAge) & "', '" & EscapeText(ibChk) & "', "
            SQL = SQL & vbLf & " '" & EscapeText(SocName) & "', '" & EscapeText(SocNum) & "', '" & EscapeText(tGyobu) & "'  ) "

            ' Once the header row exists, pickupRead is called with jyymd as its teChk argument.
            ' This lets detail lines on the it_teymd date take a different pul_techk value.
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

            '=========================================================
            '탐색해서 처방목록,진료목록 pickup
            Call pickupRead(JyTbl, pulAuto, jrAuto, Saup, "1", tChart, tYuhyung, tJinchal, tYmd, inPickuped, jyymd, hStr, nOrderDay, inOrderDay, dcPickup)
            '=========================================================

            Bar.Value += 1
        Next i
        Myrs = Nothing

    End Function

    ''' <summary>
    ''' Reads the detail lines of one record from JyTbl, matched on jrAuto plus the saup, weibgu,
    ''' chart, yuhyung, jinchal and ymd values, and writes each line into PULTBL. plAuto is the
    ''' batch-wide counter. It grows only when pulAutoSeek returns 0 for a line.
    ''' </summary>
    Private Sub pickupRead(ByVal JyTbl As String, ByRef plAuto As Double, ByVal jrAuto As Double, ByVal Saup As String, ByVal Weibgu As String,
                           ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String, ByVal inPickuped As String,
                            ByVal teChk As String, ByVal hStr As String, ByVal nOrderDay As String, ByVal inOrderDay As Boolean, Optional ByVal dcPickup As Boolean = False)
        Dim myrs As New DataTable
        Dim SQL As String

        Dim jyAuto As Double = 0 '처방오토
        Dim jyYscode As String = "" '진료코드
        Dim jyMyung As String = "" '진료코드명
        Dim jyIlto As Double = 0 '일투
        Dim jyHaesu As Integer = 0 '투회수
        Dim Chongto As Integer = 0 '총투약량
        Dim Yongbup As String = "" '용법
        Dim chamgo As String = "" '참고
        Dim hcode As String = ""
        Dim mcode As String = ""
        Dim Bs As String = ""
        Dim insayuk As String = ""
        Dim orderday As String = ""
        Dim orderchongto As String = ""
        Dim pulIdx As String = ""
        Dim tewonyak As String = ""
        Dim etc11 As String = ""
        Dim etc15 As String = ""
        Dim SocName As String = ""
        Dim SocNum As String = ""
        Dim pulAuto As Double = 0

        SQL = ""
        SQL = SQL & vbLf & " SELECT * FROM " & JyTbl & " "
        SQL = SQL & vbLf & " WHERE jy_jrauto = " & jrAuto & " "
        SQL = SQL & vbLf & " AND jy_saup = '" & EscapeText(Saup) & "' "
        SQL = SQL & vbLf & " AND jy_weibgu = '" & EscapeText(Weibgu) & "' "
        SQL = SQL & vbLf & " AND jy_chart = '" & EscapeText(Chart) & "' "
        SQL = SQL & vbLf & " AND jy_yuhyung = '" & EscapeText(Yuhyung) & "' "
        SQL = SQL & vbLf & " AND jy_jinchal = '" & EscapeText(Jinchal) & "' "
        SQL = SQL & vbLf & " AND jy_ymd = '" & EscapeText(Ymd) & "' "
        ' The order-day filter is added only when inOrderDay is True; otherwise lines from every
        ' order day are taken.
        If inOrderDay = True Then
            SQL = SQL & vbLf & " AND jy_orderday = '" & EscapeText(nOrderDay) & "' "
        End If
        SQL = SQL & vbLf & " AND jy_gu <> 'M' "
        SQL = SQL & vbLf & " AND jy_yscode <> '' "
        If Trim(hStr) <> "" Then
            ' hStr is appended verbatim, so it must be a complete condition over JyTbl columns.
            ' The parentheses keep any OR inside it from breaking the AND chain.
            SQL = SQL & vbLf & " AND ( " & hStr & " ) "
        End If
        '2019-03-20 오류번수 의료수가복사 없을 때 체크 추가
        If dcPickup = True Then
            '2019-04-01 무구번수 추가된건 제외 조건 추가
            SQL = SQL & vbLf & " AND jy_bs <> '2' "

            '청구만!!
            Select Case inPickuped
                ' When dcPickup is True, only lines with jy_dc '1' are taken, and billing status
                ' is read from jy_etc11. Here "2" means below '1', whereas the record-level filter
                ' in pickupList uses <> '2' on jr_etc3.
                Case "1" '청구완료
                    SQL = SQL & vbLf & " AND jy_etc11 >= '1' "
                Case "2" '청구준비
                    SQL = SQL & vbLf & " AND jy_etc11 < '1' "
            End Select

            SQL = SQL & vbLf & " AND jy_dc = '1' "
        Else
            ' When dcPickup is False, billing status is read from jy_bs instead, and dc lines are
            ' excluded.
            Select Case inPickuped
                Case "1" '청구완료
                    SQL = SQL & vbLf & " AND jy_bs >= '1' "
                Case "2" '청구준비
                    SQL = SQL & vbLf & " AND jy_bs < '1' "
            End Select

            SQL = SQL & vbLf & " AND jy_dc <> '1' "
        End If
        SQL = SQL & vbLf & " ORDER BY jy_hcode ASC, jy_mcode ASC "

        myrs = My_SELECT(myCon, SQL, "")


        If myrs.Rows.Count > 0 Then
            For i As Integer = 0 To myrs.Rows.Count - 1
                jyAuto = myrs.Rows(i).Item("jy_auto")
                orderday = Trim(myrs.Rows(i).Item("jy_orderday") & "")
                ' orderchongto is later placed into the insert without quotes, so it must read as
                ' a number.
                orderchongto = myrs.Rows(i).Item("jy_orderchongto")

                jyYscode = Trim(myrs.Rows(i).Item("jy_yscode") & "")
                jyMyung = Trim(myrs.Rows(i).Item("jy_myung") & "")
                jyIlto = CDec(myrs.Rows(i).Item("jy_ilto"))
                jyHaesu = myrs.Rows(i).Item("jy_haesu")
                Chongto = myrs.Rows(i).Item("jy_chongto")
                ' Both Yongbup and chamgo pass through GetStr with 0 before they reach the insert.
                Yongbup = GetStr(Trim(myrs.Rows(i).Item("jy_yongbup") & ""), 0)
                chamgo = Trim(myrs.Rows(i).Item("jy_chamgo") & "")
                hcode = Trim(myrs.Rows(i).Item("Jy_hcode") & "")
                mcode = Trim(myrs.Rows(i).Item("jy_mcode") & "")
                Bs = Trim(myrs.Rows(i).Item("jy_bs") & "")
                ' This is a string comparison. An empty value or anything sorting before "1"
                ' becomes "0", while "2" stays "2".
                If Trim(Bs) < "1" Then Bs = "0"
                insayuk = Trim(myrs.Rows(i).Item("jy_etc5") & "")
                tewonyak = Trim(myrs.Rows(i).Item("jy_tewonyak") & "")
                etc11 = Trim(myrs.Rows(i).Item("jy_etc11") & "")
                etc15 = Trim(myrs.Rows(i).Item("jy_etc15") & "")

                '회차를 알아오자.
                pulIdx = 0
                ' And binds tighter than Or, so this reads as (teChk = "1" And Chongto > 1) Or
                ' tewonyak = "1". For example, teChk "1" with Chongto 1 and an empty tewonyak
                ' gives 0, while tewonyak "1" gives 1 whatever teChk is.
                If Trim(teChk) = "1" And Chongto > 1 Or Trim(tewonyak) = "1" Then
                    pulIdx = 1
                End If

                SocName = "" : SocNum = ""
                If Trim(insayuk) <> "" Then
                    Dim tmp() As String = Split(insayuk, vbTab)
                    If UBound(tmp) > 0 Then
                        SocName = tmp(0)
                        SocNum = tmp(1)
                    End If
                End If

                ' pulAutoSeek looks for an existing number using the chart, code, dose, count,
                ' Yongbup, Bs and pulIdx values; 0 means none was found.
                pulAuto = pulAutoSeek(Chart, jyYscode, jyIlto, jyHaesu, Yongbup, Bs, pulIdx)

                ' Takes the next number from the shared counter. For example, if plAuto is 10,
                ' this line gets 11, and the next unmatched line in the batch gets 12.
                If pulAuto = 0 Then
                    plAuto = plAuto + 1
                    pulAuto = plAuto
                End If

                SQL = ""
                ' As with PUTBL, REPLACE INTO means rerunning the pickup overwrites rows that
                ' collide on a unique key.
                SQL = SQL & vbLf & "REPLACE INTO " & PULTBL & " "
                SQL = SQL & vbLf & "( pul_auto, pul_jrauto, pul_jyauto, pul_ymd, pul_chart, pul_pickuped, pul_yscode, pul_ysmyung, pul_ilto, pul_haesu, pul_chongto, pul_yongbup, pul_chamgo, pul_hcode, pul_mcode, pul_user, "
                SQL = SQL & vbLf & "pul_date, pul_techk, pul_orderday, pul_orderchongto, pul_dcindex, pul_addorder ) "
                SQL = SQL & vbLf & "VALUES ( "
                ' The values are positional against the column list above. The numeric fields are
                ' concatenated unquoted.
                SQL = SQL & vbLf & "" & pulAuto & ", " & jrAuto & ", " & jyAuto & ", '" & EscapeText(Ymd) & "', '" & EscapeText(Chart) & "', '" & EscapeText(Bs) & "', '" & EscapeText(jyYscode) & "', '" & EscapeText(jyMyung) & "', "
                SQL = SQL & vbLf & "" & jyIlto & ", " & jyHaesu & ", " & Chongto & ", '" & Yongbup & "', '" & GetStr(chamgo, 0) & "', '" & EscapeText(hcode) & "', '" & EscapeText(mcode) & "', '" & EscapeText(SocName) & "', "
                SQL = SQL & vbLf & "'" & EscapeText(SocNum) & "', '" & EscapeText(pulIdx) & "', '" & EscapeText(orderday) & "', " & orderchongto & ", '" & EscapeText(etc11) & "', '" & EscapeText(etc15) & "' ) "

                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Next i
        End If

        ' Releases the table before the next record's call builds a new one.
        myrs = Nothing

    End Sub

End Class
