' Fills ward screen combo boxes, looks up single values from base tables in the current database,
' and provides the escaping helper that the SQL text builders call. The group, ward and
' SetSearchToosuk fillers save the current text, clear and refill the items, then restore that
' text or pick a default index.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Module modWardRecord

    ''' <summary>
    ''' Group 콤보박스에 ITEM을 추가한다.
    ''' </summary>
    ''' <param name="Cmb">콤보박스</param>
    Friend Sub ComboSet_Group(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
        Dim SQL As String
        Dim [SyncLock] As DataTable

        Dim STR As String = Trim(Cmb.Text)

        Cmb.Items.Clear()
        ' The leading all entry carries an empty value. Group rows come from groupbase section
        ' '20' with an empty gb_gubun, and each is shown as code plus name with the code as its
        ' value.
        csCombo.ItemsAdd(Cmb, "00 전체", "")

        SQL = "SELECT gb_group, gb_groupname FROM groupbase
                   WHERE gb_section = '20' 
                   AND gb_gubun = '' 
                   ORDER BY gb_group "

        [SyncLock] = My_SELECT(myCon, SQL, WSREC.DBDir)

        If [SyncLock].Rows.Count > 0 Then
            For Each dr As DataRow In [SyncLock].Rows
                Dim GroupCode As String = Trim(dr("gb_group") & "")
                Dim GroupName As String = Trim(dr("gb_groupname") & "")
                csCombo.ItemsAdd(Cmb, $"{GroupCode} {GroupName}", GroupCode)
            Next
        End If
        [SyncLock].Dispose()

        ' An empty previous text falls back to the all entry at index 0.
        If STR <> "" Then
            Cmb.Text = STR
        Else
            Cmb.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' 병동에 SUB 콤보박스에 ITEM을 추가한다.
    ''' </summary>
    ''' <param name="Cmb">콤보박스</param>
    ''' <param name="bsStation">병동</param>
    Friend Sub ComboSet_baseSub(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal bsStation As String)
        Dim SQL As String
        Dim [SyncLock] As DataTable
        Dim STR As String = Trim(Cmb.Text)

        Cmb.Items.Clear()
        ' Items here are plain strings with no separate value, and the all entry uses a
        ' three-digit code. With an empty bsStation, only that entry is added.
        Cmb.Items.Add("000 전체")

        If bsStation <> "" Then
            SQL = " SELECT bsb_ward, bsb_wardname FROM bsbase"
            ' bsb_index '2' rows supply bsb_ward and bsb_wardname for the given station, whereas
            ' StationNameSeek reads bsb_index '1' rows.
            SQL = SQL & " WHERE bsb_index =  '2'"
            SQL = SQL & " AND bsb_station = '" & EscapeSqlText(bsStation) & "' "

            [SyncLock] = My_SELECT(myCon, SQL, WSREC.DBDir)

            If [SyncLock].Rows.Count > 0 Then
                For Each dr As DataRow In [SyncLock].Rows
                    Dim WardCode As String = Trim(dr("bsb_ward") & "")
                    Dim WardName As String = Trim(dr("bsb_wardname") & "")
                    Cmb.Items.Add(WardCode & " " & WardName)
                Next
            End If

            [SyncLock].Dispose()
            [SyncLock] = Nothing
        End If

        If STR <> "" Then
            Cmb.Text = STR
        Else
            Cmb.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' 감량유형 콤보박스에 ITEM을 추가한다.
    ''' </summary>
    ''' <param name="Cmb">콤보박스</param>
    Friend Sub comboset_GamRyang(ByVal Cmb As DevComponents.DotNetBar.Controls.ComboBoxEx)
        ' Only two fixed entries are added, and unlike the other fillers this one restores no
        ' previous text and selects no index.
        Cmb.Items.Clear()
        Cmb.Items.Add("01 최하단")
        Cmb.Items.Add("02 환자별하단")
    End Sub

    ''' <summary>
    ''' 관할소속 이름을 찾는다.
    ''' </summary>
    ''' <param name="Station">관할소속(ex.경과실)</param>
    Friend Function StationNameSeek(ByVal Station As String)
        ' The all label is returned when no bsb_index '1' row matches the station. The function
        ' declares no type, so it returns Object.
        Dim STR As String = "전체"
        Dim SQL As String
        Dim [SyncLock] As DataTable

        SQL = " SELECT bsb_stationname FROM bsbase "
        SQL = SQL & " WHERE bsb_index = '1' "
        SQL = SQL & " AND bsb_station = '" & EscapeSqlText(Station) & "' "

        [SyncLock] = My_SELECT(myCon, SQL, WSREC.DBDir)

        If [SyncLock].Rows.Count > 0 Then STR = Trim([SyncLock].Rows(0)("bsb_stationname") & "")

        [SyncLock].Dispose()
        [SyncLock] = Nothing

        Return STR
    End Function

    ''' <summary>
    ''' 투석실 콤보박스에 ITEM을 추가한다.
    ''' </summary>
    ''' <param name="cmb">투석실 콤보박스</param>
    ''' <param name="lbBox">투석실 라벨</param>
    Friend Sub SetSearchToosuk(ByVal cmb As DevComponents.DotNetBar.Controls.ComboBoxEx, ByVal lbBox As Label)
        ' When the setting is off nothing changes, so the label and box keep whatever visibility
        ' they had. When it is on, both are shown and the default is index 1, the exclusion entry,
        ' rather than the all entry.
        Dim Ench As Boolean = BaseListR.투석실.투석오더사용여부

        If Ench Then
            lbBox.Visible = Ench
            cmb.Visible = Ench

            Dim STR As String = Trim(cmb.Text)
            cmb.Items.Clear()
            csCombo.ItemsAdd(cmb, "00 전체", "0")
            csCombo.ItemsAdd(cmb, "01 투석실 제외", "1")
            csCombo.ItemsAdd(cmb, "02 투석실 조회", "2")
            If STR <> "" Then
                cmb.Text = STR
            Else
                cmb.SelectedIndex = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' 유효 유형을 찾는다.
    ''' </summary>
    ''' <param name="Chart">차트번호</param>
    ''' <param name="Ibymd">입원일</param>
    ''' <param name="Saup">사업자</param>
    ''' <param name="InsertYmd">입력일</param>
    Friend Function YuhyungSeek(Chart As String, Ibymd As String, Saup As String, InsertYmd As String) As String

        ' Picks the ch_yuhyung of the latest ich row that started on or before InsertYmd, among
        ' rows with ch_gubun '0' and ch_jabo below 1. Values are bound as parameters, not escaped.
        Dim Sql As String = " SELECT ch_yuhyung FROM ich
             WHERE ch_chart = @Chart
             AND ch_ibymd = @Ibymd
             AND ch_saup = @Saup        
             AND ch_gubun = '0'
             AND ch_jabo < 1
             AND ch_startymd <= @InsertYmd
             order by ch_startymd desc limit 1 "
        Dim retV As String = DpQueryFirst(Of String)(myCon, Sql, New With {Chart, Ibymd, Saup, InsertYmd}, "cs2002")

        Return retV
    End Function

    ''' <summary>
    ''' SQL 문자열 값에 넣을 수 있도록 특수문자를 처리한다.
    ''' </summary>
    ''' <param name="value">값</param>
    Friend Function EscapeSqlText(ByVal value As String) As String
        ' Nothing becomes an empty string so callers can interpolate it between quotes. Other
        ' values go through MySqlHelper.EscapeString, which escapes quotes and backslashes.
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

End Module
