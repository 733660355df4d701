Imports System.ComponentModel
Imports ComPublic
Imports ComPublic.frmVital
Imports cspModCommon.modCommon
Imports cspModCommon
Imports cspModels
Imports cspModels.Cert
Imports cspModCommon.Cert
Imports cspControls
Imports cspModComRecord.Results
Imports cspVarSetup.clsVarSetup
Imports FarPoint.Win.Spread
Imports cspModComSpread.modComSpread
Imports lannoLia.modEMRWardRecord
Imports cspCalculateStructure
Imports cspModels.Save
Imports cspModComRecord.Result
Imports cspModCommon.CsLog

''' <summary>
''' A batch-entry form for blood sugar (BST) results across a ward. The user picks an operator,
''' date, ward or room and group, then runs a search. BstDataView.Search uses BstDataController to
''' pull that day's patient rows and fills spr_List: visible columns for the patient, up to ten
''' earlier readings, and hidden columns 67–75 holding the record keys. Saving reads the typed
''' glucose in column 5 and those hidden keys row by row. BSTSave updates or inserts the vs row,
''' requests a certificate and then calls nstprAddFromVs. Both nested classes reach the form's
''' controls and mUsrR through BstClass, so mUsrR must be assigned before the form loads.
''' </summary>
Public Class frmBatchBST
    ''' <summary>
    ''' The logged-in user record, read for the permission flags, name, ID, Bu, Jinchal and Part;
    ''' Load and every action dereference it.
    ''' </summary>
    Public mUsrR As userRecord
    ''' <summary>
    ''' Chooses in Load whether DBNAME comes from WSREC.MisDir (True) or WSREC.JinryoDir (False).
    ''' </summary>
    Public Hanbang As Boolean = False
    ''' <summary>
    ''' Database-name prefix that BstClass.JinDatabase joins with the two-character operator code to
    ''' locate the monthly jr/jy tables; stays empty until Load runs.
    ''' </summary>
    Dim DBNAME As String = ""
    ''' <summary>
    ''' Stays False during Load so com_bydong selection events fired while combos are filled do not
    ''' rebuild com_bydong2 early.
    ''' </summary>
    Dim FormLoad As Boolean = False '폼이 로드되었는지를 저장한다.

    ''' <summary>
    ''' Single view object shared by the date, search, cancel and save handlers; it reads the form's
    ''' controls live at each call.
    ''' </summary>
    Dim bstView As BstDataView = New BstDataView(Me) 'BST정보 폼
    ''' <summary>
    ''' Optional eight-digit date passed in by the caller; when set, Load uses it in place of today.
    ''' </summary>
    Public CalYmd As String = ""
    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        SpreadSetCursor(Me)
    End Sub


    ''' <summary>
    ''' Saves every grid row that has a chart number, after checking insert permission, operator
    ''' selection and user confirmation, then re-runs the search so the grid shows what was stored.
    ''' </summary>
    Private Sub bstListSave()
        'BST결과 저장
        Dim VsNewYmd As String = ""

        ' One record is reused for every row; each field BSTSave reads is reassigned before each
        ' call.
        Dim tlR As New ToyakListRecord

        If Trim(mUsrR.aInsert) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The operator combo text must begin with a two-digit code, the same code BstClass.Saup
        ' uses to build database names.
        If Not IsNumeric(Mid(com_saup.Text, 1, 2)) Then
            Call Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("병동별 BST결과를 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        ' Every row is saved under the date picker's day, not a per-row date.
        VsNewYmd = Format(dt_sYmd.Value, "yyyyMMdd")
        For ii As Integer = 0 To spr_List.Sheets(0).RowCount - 1
            tlR.Chart = Trim(spr_List.Sheets(0).Cells(ii, 1).Value)
            tlR.Suname = Trim(spr_List.Sheets(0).Cells(ii, 2).Value)
            ' Rows without a chart number are skipped; the name is read first but not used for
            ' these rows.
            If Trim(tlR.Chart) = "" Then Continue For
            tlR.Ymd = VsNewYmd
            ' Columns 67–75 are the hidden key columns written by Search, so a row saves under the
            ' admission and ward data it was loaded with.
            tlR.Saup = Trim(spr_List.Sheets(0).Cells(ii, 67).Value)

            tlR.FIbymd = Mtrim(spr_List.Sheets(0).Cells(ii, 68).Value)
            tlR.Ibymd = Mtrim(spr_List.Sheets(0).Cells(ii, 69).Value)
            tlR.Teymd = Mtrim(spr_List.Sheets(0).Cells(ii, 70).Value)
            tlR.Yuhyung = Trim(spr_List.Sheets(0).Cells(ii, 71).Value)
            tlR.Jinchal = Trim(spr_List.Sheets(0).Cells(ii, 72).Value)
            ' Slashes are stripped from the stored ward code, and an empty or missing cell becomes
            ' an empty string.
            tlR.bsCode = If(spr_List.Sheets(0).Cells(ii, 73)?.Value = Nothing, "", Replace(spr_List.Sheets(0).Cells(ii, 73)?.Value, "/", ""))
            tlR.Sex = Trim(spr_List.Sheets(0).Cells(ii, 74).Value)
            tlR.Age = Trim(spr_List.Sheets(0).Cells(ii, 75).Value)

            ' The Boolean result is ignored; rows with an empty glucose cell simply write nothing.
            BSTSave(ii, tlR, VsNewYmd)
        Next
        bstView.Search()

        MsgBox("병동별 BST결과 저장을 완료하였습니다.!!", vbOKOnly + vbInformation + vbDefaultButton1, "가 나 시 스 템 (주)")
    End Sub

    ''' <summary>
    ''' Builds a vital-sign record for grid row i from tlR, the time picker and the glucose typed in
    ''' column 5. It updates the existing record at the same minute or inserts a new one, then
    ''' requests a certificate and calls nstprAddFromVs. Returns False only when the glucose cell is
    ''' blank.
    ''' </summary>
    Private Function BSTSave(ByVal i As Integer, ByVal tlR As ToyakListRecord, ByVal Ymd As String) As Boolean
        Dim _vsR As vitalSignRecord = Nothing
        Dim cmd As SaveLogKind
        With _vsR
            .Saup = tlR.Saup
            .Chart = tlR.Chart
            ' Both the record's Ibymd and FIbymd take the first-admission value from hidden column
            ' 68; vsAutoSeek matches on FIbymd.
            .Ibymd = tlR.FIbymd
            .Ymd = Ymd
            ' The time is cut to the minute, e.g. 09:05 gives "0905". Two saves within the same
            ' minute for the same chart and date therefore hit the same record.
            .Time = Format(dt_sTime.Value, "HHmm")
            .Teymd = tlR.Teymd
            .Yuhyung = tlR.Yuhyung
            .bsCode = tlR.bsCode
            .Jinchal = tlR.Jinchal
            .Suname = tlR.Suname
            .Jumin = ""
            .Nurse = mUsrR.Name
            .Weymd = ""
            .Hulap1 = ""
            .Hulap2 = ""
            .Maekbak = ""
            .Cheon = ""
            .Hohup = ""
            .Weight = ""
            .Height = ""
            .Bmi = ""
            .inTake = ""
            .Urine = ""
            .Stools = ""
            .Fluids = ""
            .Blood = ""
            .Aspiration = ""
            .Drainage = ""
            .Vomitus = ""
            .USERNAME = mUsrR.ID
            .Glucose = Trim(spr_List.Sheets(0).Cells(i, 5).Value)
        End With
        ' Nothing is looked up or written for a blank reading, so untouched grid rows leave the
        ' database alone.
        If Trim(_vsR.Glucose) = "" Then Return False
        With _vsR
            .SPO2 = ""
            .Etc1 = "2"
            ' Next per-day sequence for the chart, set even when the row ends up being updated;
            ' the UPDATE below does not write it.
            .Etc2 = vsmaxseq(tlR.Chart, Ymd)
            .Etc3 = ""
            .Etc4 = ""
            .Etc5 = ""
            .Dc = "0"
            .inDate = ServerTimeSeek()
            .Update = .inDate
            .dcDate = ""
            .upUser = ""
            .dcUser = ""
            .inSign = ""
            .upSign = ""
            .dcSign = ""
            .inCert = ""
            .upCert = ""
            .dcCert = ""
            .Etc6 = ""
            .Etc7 = ""
            .Etc8 = ""
            .Etc9 = ""
            .Etc10 = ""
            .Shift = "D"
        End With
        With _vsR
            .FIbymd = tlR.FIbymd
            .Sex = tlR.Sex
            .Nai = tlR.Age
        End With
        ' A non-zero result is the key of a matching record that is not cancelled, so the save
        ' becomes an update rather than a duplicate insert.
        _vsR.Auto = vsAutoSeek(_vsR)
        If _vsR.Auto > 0 Then
            cmd = SaveLogKind.Update
            Dim sql As String

            ' Only the glucose, updating user and update timestamp change. The timestamp comes
            ' from the database clock as yyyyMMddHHmmss, not from inDate.
            sql = " UPDATE vs SET
                vs_glucose = '" & SqlText(_vsR.Glucose) & "', 
                vs_upuser = '" & SqlText(mUsrR.ID) & "',
                vs_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s') 
                WHERE vs_auto = " & _vsR.Auto & " "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
            ' The log entry uses the same vs_auto key as a condition fragment that starts with
            ' AND.
            Call CsLog.Save(WSREC.DBDir, "vs", cmd, _vsR.USERNAME, String.Format("AND vs_auto = {0}", _vsR.Auto))
        Else
            cmd = SaveLogKind.FirstSave
            ' The new key from VsTableInsert replaces Auto so the certificate request and
            ' nstprAddFromVs refer to the inserted record.
            _vsR.Auto = VsTableInsert(_vsR, EMRSignAuto)
        End If
        ' The certificate request carries FirstSave or Update to match the branch taken, keyed by
        ' the record's auto number.
        Dim result As Boolean = cspModCommon.clsCert.RequestE(mUsrR, cmd, RequestKind.TouyakHuulYnP, New cspModCommon.Cert.RequestKey(CLng(_vsR.Auto)), Nothing, Nothing)
        If result = True Then
            ' Only a True request result marks the record as certified; a False result leaves
            ' vs_etc5 as saved.
            VistalSignCertUpdate(CLng(_vsR.Auto))
        End If

        ' Runs for both insert and update, whatever the certificate result.
        nstprAddFromVs(_vsR, mUsrR.ID)
        Return True
    End Function

    ''' <summary>
    ''' Returns the vs_auto of the first record matching first-admission date, chart, date and HHmm
    ''' time that is not cancelled, or 0 when none exists.
    ''' </summary>
    Private Function vsAutoSeek(ByVal ovsR As vitalSignRecord) As Double
        Dim sql As String = " SELECT vs_auto FROM vs 
                              WHERE vs_ibymd = '" & SqlText(ovsR.FIbymd) & "' 
                              AND vs_chart = '" & SqlText(ovsR.Chart) & "' 
                              AND vs_ymd = '" & SqlText(ovsR.Ymd) & "' 
                              AND vs_time = '" & SqlText(ovsR.Time) & "' 
                              AND vs_dc <> '1' "
        Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            vsAutoSeek = 0
        Else
            vsAutoSeek = dt.Rows(0)("vs_auto")
        End If
        dt.Dispose()
        dt = Nothing
    End Function

    ''' <summary>
    ''' Sets vs_etc5 to '2' on one record, used after a successful certificate request.
    ''' </summary>
    Private Sub VistalSignCertUpdate(auto As Long)
        Dim sql As String = $"
UPDATE vs SET
  vs_etc5 = '2'
WHERE vs_auto = {auto}"
        My_EXECUTE(myCon, sql, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Returns one more than the highest vs_etc2 for the chart on that date. With existing values 1
    ''' and 2 it gives 3; with no rows IFNULL gives 0 + 1 = 1. Cancelled records are counted too.
    ''' </summary>
    Private Function vsmaxseq(ByVal Chart As String, ByVal Ymd As String) As Integer
        vsmaxseq = 0
        Dim dt As New DataTable
        Dim Sql As String = ""

        Sql = Sql & vbLf & "SELECT (IFNULL(MAX(vs_etc2), 0) + 1) as vsmax"
        Sql = Sql & vbLf & "from vs"
        Sql = Sql & vbLf & "where vs_chart = '" & SqlText(Chart) & "'"
        Sql = Sql & vbLf & "and vs_ymd = '" & SqlText(Ymd) & "'"
        dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            vsmaxseq = dt.Rows(0)("vsmax")
        End If

    End Function

    ''' <summary>
    ''' Escapes a value for use inside single-quoted MySQL literals. Appending "" turns Nothing into
    ''' an empty string before escaping.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Prints the grid after checking print permission and confirmation. The header shows the
    ''' title, print date, chosen date, operator and ward, with "전체" when no ward is chosen.
    ''' </summary>
    Public Sub mPrint()
        Dim sHeadFont, sInfoFont, sTitleLine, sInfoLine, sPrintYmd, sRegYmd, sTitle, sSaup As String
        Dim sBydong As String = ""

        If Trim(mUsrR.aPrint) <> "1" Then
            MsgBox(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MsgBoxStyle.Information, "가 나 시 스 템 (주)")
            Exit Sub
        End If

        If Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
            Exit Sub
        End If

        Dim pInfo As New PrintInfo
        Dim pMargin As New PrintMargin

        sPrintYmd = Format(DateTime.Now, "yyyy-MM-dd")
        sRegYmd = Format(dt_sYmd.Value, "yyyy년 MM월 dd일")
        sTitle = "병동별 BST 결과 리스트"
        sSaup = Trim(com_saup.Text)
        If Trim(com_bydong.Text) = "" Then
            sBydong = "전체"
        Else
            sBydong = com_bydong.Text
        End If

        ' FarPoint header codes: /fn, /fz and /fb set font name, size and bold, and /f1 and /f2
        ' apply the fonts defined here. /c, /l and /r align text, /p and /pc insert the page
        ' number and page count, and /n breaks the line.
        sHeadFont = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
        sInfoFont = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"
        sTitleLine = "/c" & sHeadFont & "/f1" & sTitle & "/n /n"
        sInfoLine = "/l" & sInfoFont & "/f2출력일자 : " & sPrintYmd & "/c등록일자 : " & sRegYmd & "  사업자 : " & sSaup & "  병동 : " & sBydong & "/rPage: /p///pc/n"

        pInfo.PrintType = PrintType.All
        pInfo.Orientation = PrintOrientation.Landscape
        pInfo.ShowRowHeader = PrintHeader.Hide

        Dim rules As New SmartPrintRulesCollection
        ' Smart printing may shrink the sheet from 100% down to 30% in 1% steps so it fits one
        ' page wide; 1000 pages tall leaves height unrestricted.
        rules.Add(New ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))
        pInfo.SmartPrintRules = rules
        pInfo.SmartPrintRules = rules
        pInfo.SmartPrintPagesWide = 1
        pInfo.SmartPrintPagesTall = 1000
        pInfo.UseSmartPrint = True
        pInfo.Centering = Centering.Horizontal
        pInfo.ShowGrid = True
        pInfo.ShowShadows = False
        pInfo.Header = sTitleLine & sInfoLine
        pInfo.Margin = pMargin
        pMargin.Left = 10
        pMargin.Right = 10
        pMargin.Top = 10
        pMargin.Bottom = 10

        spr_List.Sheets(0).PrintInfo = pInfo
        spr_List.PrintSheet(0)
    End Sub

    ''' <summary>
    ''' Base for the view and controller. Every property reads the form's controls at the moment it
    ''' is called, so values always follow the current selections.
    ''' </summary>
    Private MustInherit Class BstClass
        Public ReadOnly parentForm As frmBatchBST
        Public ReadOnly Property Sv As SheetView
            Get
                Return parentForm.spr_List.Sheets(0)
            End Get
        End Property
        Public ReadOnly Property MUsrR As userRecord
            Get
                Return parentForm.mUsrR
            End Get
        End Property
        Public ReadOnly Property Saup As String
            Get
                ' Operator code is the first two characters of the combo text, trimmed.
                Return Mid$(parentForm.com_saup.Text, 1, 2)?.Trim()
            End Get
        End Property
        Public ReadOnly Property Ymd As String
            Get
                Return parentForm.dt_sYmd.Value.ToString("yyyyMMdd")
            End Get
        End Property
        Public ReadOnly Property JinDatabase As String
            Get
                ' For example, prefix "db" and operator "01" give database "db01".
                Return parentForm.DBNAME + Saup
            End Get
        End Property
        Public ReadOnly Property JrTbl As String
            Get
                ' Monthly table named by the first six characters of Ymd (year and month), e.g. jr
                ' followed by yyyyMM in that database.
                Return $"{JinDatabase}.jr{Mid$(Ymd, 1, 6)}"
            End Get
        End Property
        Public ReadOnly Property JyTbl As String
            Get
                Return $"{JinDatabase}.jy{Mid$(Ymd, 1, 6)}"
            End Get
        End Property
        Public ReadOnly Property StationSql() As String
            Get
                ' A room choice other than "00" wins. Otherwise a ward other than "00" is expanded
                ' through stationSeek, and "00" in both means no station filter. The result is
                ' placed inside an IN ( ) list.
                If parentForm.com_bydong2.SelectedValue = "00" Then
                    Return IIf(parentForm.com_bydong.SelectedValue <> "00", stationSeek(parentForm.com_bydong.SelectedValue), "")
                Else
                    Return parentForm.com_bydong2.SelectedValue '병실
                End If
            End Get
        End Property
        Public ReadOnly Property OGroup() As String
            Get
                ' "00" means all groups and becomes an empty filter.
                Dim Group As String = parentForm.com_Group.SelectedValue
                If Group = "00" Then Group = ""
                Return Group
            End Get
        End Property

        Sub New(parentForm As frmBatchBST)
            Me.parentForm = parentForm
        End Sub

    End Class

    Private Class BstDataView
        Inherits BstClass
        Sub New(parentForm As frmBatchBST)
            MyBase.New(parentForm)
        End Sub
        ''' <summary>
        ''' Clears and refills the grid for the current selections; it needs select permission and
        ''' an operator. Patients whose total for the two listed order codes is 0 are left out. With
        ''' the closing option on, users whose Part is "8" do not see patients for whom PStatusData
        ''' returns a message.
        ''' </summary>
        Public Sub Search()
            If Trim(MUsrR.aSelect) <> "1" Then
                Call Msg(MUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            If Saup = "" Then
                Call Msg("사업자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            Dim mDC As New BstDataController(parentForm)
            Dim Num As Integer = -1
            Dim iltoSum As Single

            ' Rows are cleared before the list is fetched, so an empty result or the cancel button
            ' leaves an empty grid, and unsaved entries are lost.
            Sv.RowCount = 0
            Dim mList As List(Of BstDataModel) = mDC.GetBstList()
            If mList.Count = 0 Then Return

            Dim strTime As String
            Dim prevInKey As String = Nothing
            For Each mBst As BstDataModel In mList
                'InKey는 INSERT로 DB를 새로고침 하기때문에 바로 변하므로 비교에 사용할 수 있음
                If prevInKey = mBst.InKey Then Continue For
                iltoSum = mDC.GetIltoSum(mBst)

                If iltoSum = 0 Then Continue For
                ' The key is recorded only after the total is found non-zero, so a later duplicate
                ' of a skipped row gets checked again.
                prevInKey = mBst.InKey

                If BaseListR.수납마감.사용 AndAlso MUsrR.Part = "8" Then
                    '마감이면 출력하지 않는다.
                    If PStatusData.GetCheckMsg(MUsrR, mBst.saup, mBst.chart, "1", Ymd, mBst.ibymd) <> "" Then
                        Continue For
                    End If
                End If

                ' Num starts at -1, so the first shown patient lands in row 0.
                Num += 1
                Sv.RowCount += 1
                Sv.Cells(Num, 0).Value = Bstrim(mBst.bsCode, "1")
                Sv.Cells(Num, 1).Value = mBst.chart
                Sv.Cells(Num, 2).Value = mBst.suname
                Sv.Cells(Num, 3).Value = mBst.sex + "/" + mBst.age
                Sv.Cells(Num, 4).Value = iltoSum
                Sv.Cells(Num, 6).Value = MUsrR.Name

                Dim mVsList As List(Of VsModel) = mDC.GetVsListOnBshData(mBst)
                If mVsList.Count > 0 Then
                    ' Earlier readings fill groups of three columns (time, glucose, user) from
                    ' column 7. The query caps them at ten, so at most columns 7–36 are used.
                    Dim col As Integer = 7
                    For Each vsRow As VsModel In mVsList
                        strTime = vsRow.time
                        ' "0930" becomes "09:30". A value that does not form a valid time leaves
                        ' the time cell empty, but glucose and user are still written.
                        strTime = Strings.Left(strTime, 2) + ":" + Mid$(strTime, 3, 2)
                        If IsDate(strTime) Then
                            Sv.Cells(Num, col).Value = strTime
                        End If
                        Sv.Cells(Num, col + 1).Value = vsRow.glucose
                        Sv.Cells(Num, col + 2).Value = vsRow.username
                        col += 3
                    Next
                End If

                'DB관련된 숨겨진 정보
                Sv.Cells(Num, 67).Value = mBst.saup
                Sv.Cells(Num, 68).Value = mBst.fymd
                Sv.Cells(Num, 69).Value = mBst.ibymd
                Sv.Cells(Num, 70).Value = mBst.teymd
                Sv.Cells(Num, 71).Value = mBst.yuhyung
                Sv.Cells(Num, 72).Value = mBst.jinchal
                Sv.Cells(Num, 73).Value = mBst.bsCode
                Sv.Cells(Num, 74).Value = mBst.sex
                Sv.Cells(Num, 75).Value = mBst.age
            Next
        End Sub
        Private Sub BstRead()

        End Sub
    End Class


    Private Class BstDataController
        Inherits BstClass
        Sub New(parentForm As frmBatchBST)
            MyBase.New(parentForm)
        End Sub


        ''' <summary>
        ''' Returns one model per jr row on the chosen day with jr_weibgu '1' and an it admission
        ''' started on or before that day. When it_gubun is not '2', the ich period must have
        ''' started and have no end or end on or after the day. When it_gubun is '2', an end date on
        ''' or after the day is required, so an empty end date does not match.
        ''' </summary>
        Public Function GetBstList() As List(Of BstDataModel)
            GetBstList = New List(Of BstDataModel)

            Dim sql As String

            ' The bscode subquery takes the latest bsh ward code dated on or before the jr date
            ' for the same chart and admission date.
            sql = $"
SELECT jr_auto, jr_chart, jr_suname, jr_yuhyung, jr_jinchal, jr_sex, jr_age, 
       it_gubun, it_fymd, it_ibymd, it_teymd, ch_jabo,
       (SELECT bsh_bscode FROM bsh
        WHERE bsh_ibymd = it_ibymd
        AND bsh_ymd <= jr_ymd 
        AND bsh_chart = jr_chart
        ORDER BY bsh_ymd DESC LIMIT 1) bscode 
FROM {JrTbl}
INNER JOIN it
ON jr_chart = it_chart AND jr_weibgu = '1' AND jr_ymd = '{Ymd}'
INNER JOIN ich
ON it_auto = ch_itauto 
WHERE it_ibymd <= '{Ymd}' 
AND((it_gubun <> '2' 
     AND ( ch_startymd <= '{Ymd}' 
          AND ( ch_endymd = '' OR  ch_endymd >= '{Ymd}')
         )
    )
    OR (it_gubun = '2' AND ch_startymd <= '{Ymd}' AND  ch_endymd >= '{Ymd}')
   )"

            If Trim(StationSql) <> "" Then sql = sql + $"
AND SUBSTRING(it_bscode,1, 3) IN ( {StationSql} ) "
            If Trim(OGroup) <> "" Then sql = sql + $"
AND it_group = '{SqlText(OGroup)}' "

            ' The sort follows the checked radio button; with none checked no ORDER BY is added.
            If parentForm.rb_sort1.Checked = True Then
                sql = sql + "
ORDER BY it_bscode, it_chart, jr_yuhyung, jr_jinchal"
            ElseIf parentForm.rb_sort2.Checked = True Then
                sql = sql + "
ORDER BY it_chart, jr_yuhyung, jr_jinchal"
            ElseIf parentForm.rb_sort3.Checked = True Then
                sql = sql + "
ORDER BY it_suname, it_chart, jr_yuhyung, jr_jinchal"
            End If

            Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                For Each dR As DataRow In dt.Rows
                    GetBstList.Add(New BstDataModel(dR, Saup, Ymd))
                Next dR
            End If
            dt.Dispose()
        End Function

        ''' <summary>
        ''' Sums jy_ilto over rows that are not cancelled, match the jr entry, operator, chart,
        ''' visit type, department and day, and carry one of the two listed codes. IFNULL makes no
        ''' match return 0.
        ''' </summary>
        Public Function GetIltoSum(bst As BstDataModel) As Single
            Dim iltoSum As Integer = 0
            Dim sql As String = $"
SELECT IFNULL(SUM(jy_ilto), 0) AS jy_ilto FROM {JyTbl}, yj 
WHERE jy_yscode = ys_code 
AND jy_jrauto = {bst.jrAuto} 
AND jy_saup = '{SqlText(bst.saup)}' 
AND jy_weibgu = '1' 
AND jy_chart = '{SqlText(bst.chart)}' 
AND jy_yuhyung = '{SqlText(bst.yuhyung)}' 
AND jy_jinchal = '{SqlText(bst.jinchal)}' 
AND jy_ymd = '{Ymd}' 
AND jk_ycode IN ( 'C3710', 'D3021' ) 
AND jy_dc <> '1' "
            Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                iltoSum = dt.Rows(0)("jy_ilto")
            End If
            dt.Dispose()
            Return iltoSum
        End Function

        ''' <summary>
        ''' Fetches up to ten non-cancelled records with a glucose value for the chart on the
        ''' model's date, earliest time first. Search lays them out three columns each.
        ''' </summary>
        Public Function GetVsListOnBshData(bst As BstDataModel) As List(Of VsModel)
            Return VsData.GetList("vs_time, vs_glucose, vs_username", $"
                AND vs_chart = '{SqlText(bst.chart)}'
                AND vs_ymd = '{SqlText(bst.ymd)}'
                AND vs_glucose <> ''
                AND vs_dc <> '1'
                ORDER BY vs_time LIMIT 10")
        End Function

    End Class

    ''' <summary>
    ''' One patient row from GetBstList. Operator and date come from the selections rather than the
    ''' query.
    ''' </summary>
    Private Structure BstDataModel
        Public jrAuto As Long
        Public saup As String
        Public chart As String
        Public fymd As String
        Public ibymd As String
        Public teymd As String
        Public ymd As String
        Public yuhyung As String
        Public jinchal As String
        Public suname As String
        Public gubun As String
        Public jabo As String
        Public sex As String
        Public age As String
        Public bsCode As String
        Public Sub New(dR As DataRow, saup As String, ymd As String)
            jrAuto = dR("jr_auto")
            Me.saup = saup
            ' Appending "" before Trim turns DBNull into an empty string. jrAuto on the line above
            ' is converted directly.
            chart = Trim(dR("jr_chart") & "")
            fymd = Trim(dR("it_fymd") & "")
            ibymd = Trim(dR("it_ibymd") & "")
            teymd = Trim(dR("it_teymd") & "")
            Me.ymd = ymd
            yuhyung = Trim(dR("jr_yuhyung") & "")
            jinchal = Trim(dR("jr_jinchal") & "")
            suname = Trim(dR("jr_suname") & "")
            gubun = Trim(dR("it_gubun") & "")
            jabo = Trim(dR("ch_jabo") & "")
            sex = Trim(dR("jr_sex") & "")
            age = Trim(dR("jr_age") & "")
            bsCode = Trim(dR("bscode") & "")
        End Sub
        Public ReadOnly Property InKey As String
            Get
                ' Operator, chart, visit type, department and date joined by "|", used by Search
                ' to drop repeated rows.
                Return $"{saup}|{chart}|{yuhyung}|{jinchal}|{ymd}"
            End Get
        End Property

    End Structure

    ''' <summary>
    ''' Fills the operator, ward and group combos.
    ''' </summary>
    Public Sub Environment_Setting()
        Call MCombox_Saup(com_saup, lab_saup, False)
        Call MCombox_Bsbase(com_bydong)
        Call MCombox_Group(com_Group)
    End Sub

    Private Sub frmBatchBST_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '꼼수
        If Trim(mUsrR.Bu) = "11" Then  '약국인 경우 병동콤보에 자신의 진료과만 표시
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(mUsrR.Jinchal) <> "00" Then com_bydong.Enabled = False
        Else
            If com_bydong.Items.Count > 0 Then com_bydong.SelectedIndex = 0
        End If

        ' The room combo is filled here because FormLoad is still False, so the ward change
        ' handler skips it.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        Me.DesktopLocation = New Point(0, 0)
        Me.Size = New Size(1280, 930)
        ' DBNAME is set before the date is assigned, since changing the date text runs a search
        ' that builds database names from it.
        If Hanbang = False Then '양방인 경우 DBNAME 양방의 경로
            DBNAME = WSREC.JinryoDir
        Else '한방인 경우 DBNAME은 한방의 경로
            DBNAME = WSREC.MisDir
        End If
        If CalYmd <> "" Then
            ' An eight-digit value such as abcdefgh is formatted as abcd-ef-gh before being
            ' assigned as the date.
            Me.dt_sYmd.Value = Format(Val(CalYmd), "0000-00-00")
        Else
            Me.dt_sYmd.Value = DateTime.Now '조회조건 -> 달력에 날자 셋팅
        End If
        dt_sTime.Value = DateTime.Now
        ' From here on, ward changes rebuild the room list.
        FormLoad = True
    End Sub
    ''' <summary>
    ''' Any date change reruns the search immediately, including changes made by Load.
    ''' </summary>
    Private Sub dt_sYmd_TextChanged(sender As Object, e As EventArgs) Handles dt_sYmd.TextChanged
        bstView.Search()
    End Sub

    Private Sub btn_mSearch_Click(sender As Object, e As EventArgs) Handles btn_mSearch.Click
        bstView.Search()
    End Sub

    Private Sub btn_mSave_Click(sender As Object, e As EventArgs) Handles btn_mSave.Click
        bstListSave()
    End Sub
    ''' <summary>
    ''' Cancel re-queries, discarding entries that were not saved.
    ''' </summary>
    Private Sub btn_mCanel_Click(sender As Object, e As EventArgs) Handles btn_mCanel.Click
        bstView.Search()
    End Sub

    Private Sub btn_mPrint_Click(sender As Object, e As EventArgs) Handles btn_mPrint.Click
        mPrint()
    End Sub

    Private Sub btn_mExit_Click_1(sender As Object, e As EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If (FormLoad) Then
            MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Takes Object so both DialogKeyEventArgs and KeyEventArgs can be passed and read through
    ''' KeyCode by late binding. Enter in the column keyed "BST" moves down one row in the same
    ''' column for fast entry.
    ''' </summary>
    Private Sub EnterFocusKeyEvent(ByVal e As Object)
        If e.KeyCode <> Keys.Enter Then Exit Sub

        Dim vsc As SheetView = spr_List.ActiveSheet
        Dim R As Integer = vsc.ActiveRowIndex
        Dim c As Integer = vsc.ActiveColumnIndex

        If c = vsc.Columns("BST").Index Then
            vsc.SetActiveCell(R + 1, c)
        End If
    End Sub

    Private Sub spr_List_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles spr_List.DialogKey
        Call EnterFocusKeyEvent(e)
    End Sub

    Private Sub spr_List_KeyDown(sender As Object, e As KeyEventArgs) Handles spr_List.KeyDown
        Call EnterFocusKeyEvent(e)
    End Sub
End Class
