Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    ''' <summary>
    ''' Resets the form to a no-patient state: it blanks every info-row cell, the handover nurse,
    ''' the three embedded history forms, every grid and note box, and returns both tab strips to
    ''' their first tab. kardexClick calls it with True, which replaces _kardexRecord with an empty
    ''' KardexRec; that is why kardexClick assigns the chosen record only after this call. With
    ''' False, the current record survives the reset.
    ''' </summary>
    Private Sub Clear(Optional RecordNothing As Boolean = True)
        InfoSet("차트번호") = ""
        InfoSet("유형") = ""
        InfoSet("수진자명") = ""
        InfoSet("성나이") = ""
        InfoSet("진료실") = ""
        InfoSet("병동") = ""
        InfoSet("전화번호") = ""
        InfoSet("주소") = ""
        InfoSet("입원일자") = ""
        InfoSet("HD") = ""
        InfoSet("수술일자") = ""
        InfoSet("POD") = ""
        InfoSet("수술명") = ""
        txtInNurse.Text = ""

        ' These child forms are created in frmKardex_Load, so Clear must not run before the form
        ' has loaded or these calls would hit Nothing.
        frmVital.HistoryClear(True)
        frmNurseRecords.HistoryClear(True)
        frmIOSheet.HistoryClear(True)

        ' The food grid is emptied by rows. The clinical-observation grid is emptied by columns
        ' because NTPRDisplay appends three columns per day rather than rows.
        spr식이.Sheets(0).RowCount = 0

        spr식이임상관찰.Sheets(0).ColumnCount = 0

        ' Every sheet of sprData2 and sprRecord is emptied, not only the active one, so switching
        ' sheets later cannot show the previous patient's rows.
        For i As Integer = 0 To sprData2.Sheets.Count - 1
            sprData2.Sheets(i).RowCount = 0
        Next
        For i As Integer = 0 To sprRecord.Sheets.Count - 1
            sprRecord.Sheets(i).RowCount = 0
        Next
        sprSK.Sheets(0).RowCount = 0

        sprKardex.Sheets(0).RowCount = 0
        sprKardex2.Sheets(0).RowCount = 0
        txtHistory.Text = ""
        txtBigo.Text = ""
        txtBigo2.Text = ""

        tab간호기록.SelectedTabIndex = 0
        tabData2.SelectedTabIndex = 0

        If RecordNothing = True Then
            _kardexRecord = New KardexRec()
        End If


    End Sub

    ''' <summary>
    ''' The date string is only stored here. frmKardex_Load turns it into the working date, and an
    ''' empty string means today.
    ''' </summary>
    Public Sub New(calYmd As String)
        InitializeComponent()
        CalendarDate = calYmd
    End Sub

    ''' <summary>
    ''' FormLoadChk and loadingEnd stay False through the whole setup and become True only after the
    ''' patient list is filled. Other handlers can test them to tell setup from user actions.
    ''' </summary>
    Private Sub frmKardex_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = False
        loadingEnd = False

        PGNAME = "Kardex"
        Me.Text = "Kardex[" & mUsrR.ID & "-" & mUsrR.Name & "]"

        ' getDate is given Date.Today as its second argument, so a CalendarDate it cannot read
        ' still leaves a usable working date.
        If CalendarDate <> "" Then
            dtiYmd.Value = getDate(CalendarDate, Date.Today)
        Else
            dtiYmd.Value = Date.Today
        End If
        ShiftComboSet()
        txtOutNurse.Text = mUsrR.Name

        MCombox_Bsbase(com_bydong)
        ' For users whose Bu is "11", the station combo is forced to their Jinchal and locked
        ' unless that value is "00". Other users start on the first station in the list.
        If Trim(mUsrR.Bu) = "11" Then
            com_bydong.SelectedValue = mUsrR.Jinchal
            If Trim(mUsrR.Jinchal) <> "00" Then com_bydong.Enabled = False
        ElseIf com_bydong.Items.Count > 0 Then
            com_bydong.SelectedIndex = 0
        End If
        ' The ward combo is filled from the station chosen just above, so it must follow the
        ' station selection.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)

        LoadSettings()
        ' The search period is derived from dtiYmd, which is set above.
        SearchPeriodSet()

        ' Only the first character of GanhoGubun is used. It is passed to the nurse-record form
        ' here, and Read_NurseRecord uses the same character to choose between History1 and
        ' History.
        Dim mIBgubun As String = Microsoft.VisualBasic.Left(WSREC.GanhoGubun, 1)
        ' Each embedded form fills its panel and is given this form as Public_Main, so it holds a
        ' reference back to the Kardex window that drives it.
        frmNurseRecords = New ComPublic.frmNurseRecords(Val(mIBgubun)) With {.Dock = DockStyle.Fill, .Public_Main = Me}
        pnl간호기록.Controls.Add(frmNurseRecords)
        frmVital = New ComPublic.frmVital With {.Dock = DockStyle.Fill, .Public_Main = Me}
        pnl바이탈사인.Controls.Add(frmVital)
        frmIOSheet = New ComPublic.frmIOSheet With {.Dock = DockStyle.Fill, .Public_Main = Me}
        pnlIOSheet.Controls.Add(frmIOSheet)
        SetNurseCode()

        ' The settings control works on sprData2 and needs both references before sizeLoad runs.
        KardexSettingControl1.Form = Me
        KardexSettingControl1.Spread = sprData2
        KardexSettingControl1.sizeLoad()

        ' The patient list is built last, once the date, station and ward combos all hold their
        ' final values.
        ibwonList()

        FormLoadChk = True
        loadingEnd = True
    End Sub

    ''' <summary>
    ''' Selects the shift from the current hour: 7–14 gives Day, 15–22 gives Evening, and 23 or 0–6
    ''' gives Night. For example, 06:59 picks Night and 15:00 picks Evening. kardexClick uses the
    ''' first letter of the chosen text as the shift code.
    ''' </summary>
    Private Sub ShiftComboSet()
        cmbShift.Items.Clear()
        cmbShift.Items.Add("D Day")
        cmbShift.Items.Add("E Evening")
        cmbShift.Items.Add("N Night")
        Select Case Now.Hour
            Case 7 To 14
                cmbShift.SelectedIndex = 0
            Case 15 To 22
                cmbShift.SelectedIndex = 1
            Case Else
                cmbShift.SelectedIndex = 2
        End Select
    End Sub

    ''' <summary>
    ''' The look-back length comes from seSearchDays, and a blank, zero or negative value becomes 1.
    ''' With 7 days and working day D, the range runs from D-7 to D.
    ''' </summary>
    Private Sub SearchPeriodSet()
        Dim days As Integer = Val(seSearchDays.EditValue & "")
        If days <= 0 Then days = 1
        EndDateEdit.DateTime = dtiYmd.Value.Date
        dteSymd.DateTime = dtiYmd.Value.Date.AddDays(-days)
    End Sub

    ''' <summary>
    ''' Turns the one-letter shift codes stored with kardex notes into display names, ignoring case
    ''' and spaces. Any other code gives an empty name.
    ''' </summary>
    Private Function ShiftName(nShift As String) As String
        Select Case UCase(Trim(nShift))
            Case "D" : Return "Day"
            Case "E" : Return "Evening"
            Case "N" : Return "Night"
            Case Else : Return ""
        End Select
    End Function

    Private Sub ibwonList()
        Dim Ymd As String = Format(dtiYmd.Value, "yyyyMMdd")
        Dim bse As String = ""
        Dim Ward As String = "", Station As String = ""
        If com_bydong2.SelectedValue IsNot Nothing AndAlso com_bydong2.SelectedValue <> "00" Then
            Ward = com_bydong2.SelectedValue
            bse = "@Ward"
        ElseIf com_bydong.SelectedValue IsNot Nothing AndAlso com_bydong.SelectedValue <> "00" Then
            ' The station's wards (bsbase index 2), or the station code itself when it has none, as stationSeek gives them.
            Station = Trim(com_bydong.SelectedValue)
            If Station <> "" AndAlso Station <> "00" Then
                bse = "SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @Station " &
                      "UNION SELECT @Station FROM DUAL WHERE NOT EXISTS (SELECT 1 FROM bsbase WHERE bsb_index = '2' AND bsb_station = @Station)"
            End If
        End If

        ' The inner query returns one row per chart and admission date (GROUP BY) for records that
        ' are not cancelled and are active on @Ymd. The room code and Jinchal come from the newest
        ' bsh move dated on or before @Ymd, falling back to the admission's own values. The query
        ' is wrapped as x so the outer WHERE and ORDER BY can use the bscode alias.
        Dim Sql As String = "
SELECT * FROM (
SELECT it_chart, it_ibymd, it_teymd, it_suname, it_sex, it_birthday, ch_saup, ch_yuhyung,
       IFNULL((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @Ymd AND bsh_dc <> '1'
               ORDER BY bsh_ymd DESC LIMIT 1), it_bscode) bscode,
       IFNULL((SELECT bsh_jinchal FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @Ymd AND bsh_dc <> '1'
               ORDER BY bsh_ymd DESC LIMIT 1), it_jinchal) jinchal
FROM it, ich
WHERE it_chart = ch_chart
AND it_ibymd = ch_ibymd
AND it_dc <> '1'
AND ch_dc <> '1'
AND it_ibymd <= @Ymd
AND ch_startymd <= @Ymd
AND ( ch_endymd = '' OR ch_endymd >= @Ymd )
GROUP BY it_chart, it_ibymd ) x "
        ' Only the first three characters of the effective room code are compared with the ward
        ' codes.
        If bse <> "" Then Sql &= " WHERE LEFT(bscode, 3) IN ( " & bse & " ) "
        Sql &= " ORDER BY bscode ASC, it_chart ASC "

        ' The anonymous object's property names Ymd, Ward and Station match the @Ymd, @Ward and
        ' @Station placeholders in the SQL.
        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir, New With {Ymd, Ward, Station})

        With sprIb.Sheets(0)
            .RowCount = 0
            ' Setting RowCount to 0 first drops the old rows along with their tags before the new
            ' count is applied.
            .RowCount = dt.Rows.Count
            Dim row As Integer = 0
            For Each dRow As DataRow In dt.Rows
                Dim kR As New KardexRec
                kR.Saup = Trim(dRow("ch_saup") & "")
                kR.Chart = Trim(dRow("it_chart") & "")
                kR.Yuhyung = Trim(dRow("ch_yuhyung") & "")
                kR.Jinchal = Trim(dRow("jinchal") & "")
                kR.Ibymd = Trim(dRow("it_ibymd") & "")
                kR.Teymd = Trim(dRow("it_teymd") & "")
                kR.Suname = Trim(dRow("it_suname") & "")
                kR.Sex = Trim(dRow("it_sex") & "")
                kR.birthDay = Trim(dRow("it_birthday") & "")
                ' Age is calculated at the working date, not today. A blank birthday leaves the
                ' age blank.
                kR.Nai = If(kR.birthDay = "", "", CStr(AgeCalculate2(Ymd, kR.birthDay)))
                kR.bsCode = Trim(dRow("bscode") & "")
                kR.Ymd = Ymd

                ' The KardexRec is kept in the Tag of column 0, and kardexClick reads it back from
                ' there.
                .Cells(row, 0).Tag = kR
                .Cells(row, .Columns("Chk").Index).Value = KardexExist(kR.Saup, kR.Chart, kR.Ibymd, Ymd)
                .Cells(row, .Columns("병실").Index).Value = Bstrim(kR.bsCode, 2)
                .Cells(row, .Columns("차트번호").Index).Value = kR.Chart
                .Cells(row, .Columns("수진자명").Index).Value = kR.Suname
                .Cells(row, .Columns("성나이").Index).Value = kR.Sex & "/" & kR.Nai
                ' The yyyyMMdd text is formatted as a number, so 12345678 shows as "1234-56-78",
                ' and an empty value shows as "0000-00-00".
                .Cells(row, .Columns("입원일자").Index).Value = Format(Val(kR.Ibymd), "0000-00-00")
                row += 1
            Next
        End With
        dt = Nothing

        ' After a refresh, the patient currently loaded is reselected by chart number. This only
        ' moves the active cell; it does not reload that patient.
        If _kardexRecord.Chart <> "" Then
            Dim current = GetRowByChart(_kardexRecord.Chart)
            If current <> -1 Then sprIb.Sheets(0).SetActiveCell(current, 0)
        End If
    End Sub

    ''' <summary>
    ''' Does a linear search on the trimmed chart column and returns the first matching row, or -1
    ''' when no row matches.
    ''' </summary>
    Private Function GetRowByChart(chart As String) As Integer
        With sprIb.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If Trim(.Cells(i, .Columns("차트번호").Index).Value & "") = Trim(chart) Then Return i
            Next
        End With
        Return -1
    End Function

    ''' <summary>
    ''' Rows out of range or without a KardexRec tag are ignored.
    ''' </summary>
    Private Sub kardexClick(row As Integer)
        If row < 0 OrElse row >= sprIb.Sheets(0).RowCount Then Exit Sub
        If sprIb.Sheets(0).Cells(row, 0).Tag Is Nothing Then Exit Sub

        Dim kR As KardexRec = sprIb.Sheets(0).Cells(row, 0).Tag
        sprIb.Sheets(0).SetActiveCell(row, 0)

        ' Clear must come before the assignment to _kardexRecord below, because Clear(True)
        ' replaces that field.
        Clear(True)

        ' The date, shift, user and resident number are stamped on the record at click time. A row
        ' clicked again after the date or shift changes therefore picks up the new values.
        kR.Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        kR.nShift = Trim(Microsoft.VisualBasic.Left(cmbShift.Text, 1))
        kR.Username = mUsrR.ID
        kR.Jumin = wjJuminSeek(kR.Chart, "")
        _kardexRecord = kR

        ' The period is recomputed because the working date may have changed since the form
        ' loaded.
        SearchPeriodSet()
        KardexLoad(_kardexRecord)
    End Sub

    ''' <summary>
    ''' Reads and writes row 0 of sprInfo by column name. The getter trims the value and turns a
    ''' Nothing cell into "".
    ''' </summary>
    Private Property InfoSet(name As String) As String
        Get
            With sprInfo.Sheets(0)
                Return Trim(.Cells(0, .Columns(name).Index).Value & "")
            End With
        End Get
        Set(value As String)
            With sprInfo.Sheets(0)
                .Cells(0, .Columns(name).Index).Value = value
            End With
        End Set
    End Property

    ''' <summary>
    ''' A record with an empty chart does nothing. Otherwise the sections load in a fixed order:
    ''' info, diagnoses, notes, record sheet, selected tab, then sprData2.
    ''' </summary>
    Private Sub KardexLoad(kR As KardexRec)
        If Trim(kR.Chart) = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        InfoLoad(kR)
        jsLoad(kR)
        KardexNoteLoad(kR)
        ' RecordLoad and LoadRecordTab read _kardexRecord rather than kR. When called from
        ' kardexClick, these are the same record.
        RecordLoad()
        LoadRecordTab()
        DataLoad2()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub InfoLoad(kR As KardexRec)
        InfoSet("차트번호") = kR.Chart
        InfoSet("유형") = kR.Yuhyung
        InfoSet("수진자명") = kR.Suname
        InfoSet("성나이") = kR.Sex & "/" & kR.Nai
        InfoSet("진료실") = Doctor_Name(kR.Jinchal, kR.Ymd)
        InfoSet("병동") = Bstrim(kR.bsCode, 2)
        InfoSet("입원일자") = Format(Val(kR.Ibymd), "0000-00-00")
        ' HD counts the admission day as day 1. Admission three days before the working date gives
        ' 4.
        InfoSet("HD") = CStr(DateDiff(DateInterval.Day, getDate(kR.Ibymd, Date.Today), getDate(kR.Ymd, Date.Today)) + 1)

        Dim Sql As String = " SELECT wj_tel, wj_juso FROM wj WHERE wj_chart = @Chart "
        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir, New With {kR.Chart})
        ' When the wj table has no row for the chart, the phone and address keep the blanks set by
        ' Clear.
        If dt.Rows.Count > 0 Then
            InfoSet("전화번호") = Trim(dt.Rows(0)("wj_tel") & "")
            InfoSet("주소") = Trim(dt.Rows(0)("wj_juso") & "")
        End If

        ' Picks the latest operation of this admission dated on or before the working date, using
        ' po_auto to break ties within a day.
        Sql = " SELECT po_ymd, po_memo FROM po "
        Sql += " WHERE po_chart = @Chart "
        Sql += " AND po_ibymd = @Ibymd "
        Sql += " AND po_ymd <= @Ymd "
        Sql += " AND po_dc <> '1' "
        Sql += " ORDER BY po_ymd DESC, po_auto DESC LIMIT 1 "
        dt = My_SELECT(myCon, Sql, WSREC.DBDir, New With {kR.Chart, kR.Ibymd, kR.Ymd})
        If dt.Rows.Count > 0 Then
            Dim poYmd As String = Trim(dt.Rows(0)("po_ymd") & "")
            InfoSet("수술일자") = Format(Val(poYmd), "0000-00-00")
            ' Unlike HD, POD has no +1, so the operation day itself is 0.
            InfoSet("POD") = CStr(DateDiff(DateInterval.Day, getDate(poYmd, Date.Today), getDate(kR.Ymd, Date.Today)))
            InfoSet("수술명") = Trim(dt.Rows(0)("po_memo") & "")
        End If
        dt = Nothing

        ' The displayed operation date and name are kept as one string joined by "|".
        poLoaded = InfoSet("수술일자") & "|" & InfoSet("수술명")
    End Sub

    ''' <summary>
    ''' Loads every note of this admission up to the working date, newest first. The entry matching
    ''' the working date and current shift fills the edit boxes, the newest non-empty history fills
    ''' txtHistory, and all other entries go to the two past-note grids.
    ''' </summary>
    Private Sub KardexNoteLoad(kR As KardexRec)
        Dim Sql As String = " SELECT kar_ymd, kar_ibymd, kar_shift, kar_bigo, kar_bigo2, kar_rtf, kar_rtf2, kar_history, "
        ' The writer's name comes from member when the stored id matches a user; otherwise the raw
        ' id is shown.
        Sql += " IFNULL(user_name, kar_username) username "
        Sql += " FROM kardex LEFT OUTER JOIN member ON user_id = kar_username "
        Sql += " WHERE kar_chart = @Chart "
        Sql += " AND kar_ibymd = @Ibymd "
        Sql += " AND kar_ymd <= @Ymd "
        Sql += " ORDER BY kar_ymd DESC, kar_shift DESC "
        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir, New With {kR.Chart, kR.Ibymd, kR.Ymd})

        Dim list As New List(Of KardexModel)
        For Each dRow As DataRow In dt.Rows
            list.Add(New KardexModel With {
                .ymd = Trim(dRow("kar_ymd") & ""), .ibymd = Trim(dRow("kar_ibymd") & ""), .shift = Trim(dRow("kar_shift") & ""),
                .bigo = RTrim(dRow("kar_bigo") & ""), .bigo2 = RTrim(dRow("kar_bigo2") & ""),
                .rtf = dRow("kar_rtf") & "", .rtf2 = dRow("kar_rtf2") & "", .history = dRow("kar_history") & "",
                .username = Trim(dRow("username") & "")})
        Next
        dt = Nothing

        txtBigo.Text = "" : txtBigo2.Text = "" : txtHistory.Text = "" : txtInNurse.Text = ""
        Dim current = list.FirstOrDefault(Function(x) x.ymd = kR.Ymd AndAlso x.shift = kR.nShift)
        If current IsNot Nothing Then
            SetNote(txtBigo, current.bigo, current.rtf)
            SetNote(txtBigo2, current.bigo2, current.rtf2)
            txtInNurse.Text = current.username
        End If
        ' Because the list is sorted newest first, this takes the latest history text even if it
        ' was written on an earlier day.
        Dim history = list.FirstOrDefault(Function(x) x.history <> "")
        If history IsNot Nothing Then txtHistory.Text = history.history

        ' Entries are compared by reference, so only the current entry is excluded. When there is
        ' no current entry, every note counts as past.
        Dim past = list.Where(Function(x) x IsNot current).ToList
        FillNoteGrid(sprKardex.Sheets(0), past.Where(Function(x) x.bigo <> "").ToList, False)
        FillNoteGrid(sprKardex2.Sheets(0), past.Where(Function(x) x.bigo2 <> "").ToList, True)
    End Sub

    ''' <summary>
    ''' The plain text is written first. Stored RTF is applied only when it starts with "{\rtf", and
    ''' if the plain text it produces differs from the stored text apart from trailing spaces, the
    ''' stored text is written back and the formatting is dropped.
    ''' </summary>
    Private Sub SetNote(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, text As String, rtf As String)
        richTextBox.Text = text
        If rtf.StartsWith("{\rtf") Then
            richTextBox.Rtf = rtf
            If RTrim(richTextBox.Text) <> RTrim(text) Then richTextBox.Text = text
        End If
    End Sub

    ''' <summary>
    ''' The filtered list is kept in the sheet Tag, and each model is kept in its row's column-0
    ''' Tag. Each row height is fitted to its note text.
    ''' </summary>
    Private Sub FillNoteGrid(sheet As FarPoint.Win.Spread.SheetView, list As List(Of KardexModel), bigo2 As Boolean)
        sheet.Tag = list
        sheet.RowCount = 0
        sheet.RowCount = list.Count
        For row As Integer = 0 To list.Count - 1
            Dim mdl = list(row)
            sheet.Cells(row, 0).Tag = mdl
            sheet.Cells(row, sheet.Columns("일자").Index).Value = Format(Val(mdl.ymd), "0000-00-00")
            sheet.Cells(row, sheet.Columns("근무").Index).Value = ShiftName(mdl.shift)
            sheet.Cells(row, sheet.Columns("비고").Index).Value = If(bigo2, mdl.bigo2, mdl.bigo)
            sheet.Rows(row).Height = sheet.GetPreferredRowHeight(row)
        Next
    End Sub

    Private Sub RecordLoad()
        If Trim(_kardexRecord.Chart) = "" Then Exit Sub
        ' ProgressLoad receives the active record sheet as a 1-based number together with the
        ' sheet's name.
        ProgressLoad(_kardexRecord, CStr(sprRecord.ActiveSheetIndex + 1), sprRecord.ActiveSheet.SheetName)
    End Sub

    Private Sub LoadRecordTab()
        ' Clear empties the info row before it resets the tabs, so nothing loads while it runs.
        If Trim(_kardexRecord.Chart) = "" OrElse InfoSet("차트번호") = "" Then Exit Sub
        ' Only the content of the currently selected tab is read here.
        Dim tab = tab간호기록.SelectedTab
        If tab Is tabi간호기록 Then
            Read_NurseRecord(_kardexRecord)
        ElseIf tab Is tabi바이탈사인 Then
            Read_Vital(_kardexRecord)
        ElseIf tab Is tabi식이 Then
            foodLoad(_kardexRecord)
        ElseIf tab Is tabi식이임상관찰 Then
            ntprLoad(_kardexRecord)
        ElseIf tab Is tabiIOSheet Then
            Read_IOSheet(_kardexRecord)
        End If
    End Sub

    ''' <summary>
    ''' Interface entry point: a Nothing record is ignored, and otherwise the patient is looked up
    ''' by chart through LoadChartFromList.
    ''' </summary>
    Public Sub Read_IB(jdR As ComPublic.JdIbRecord) Implements ComPublic.IPublicMainBy.Read_IB
        If jdR IsNot Nothing Then LoadChartFromList(jdR.Chart)
    End Sub

    ''' <summary>
    ''' Lists the admission's inpatient diagnoses of type 'C' from the admission date to the working
    ''' date. The history table name depends on the chart and on whether kSetup11 is "Y" for this
    ''' saup. TableCreate runs first so the query always has a table to read, and the "h" prefix is
    ''' chosen by the same flag.
    ''' </summary>
    Private Sub jsLoad(cf As KardexRec)

        Dim NewFlag As Boolean = (WKSREC(Val(cf.Saup)).kSetup11 = "Y")
        Dim NewTable As String = HistoryTableNameSeek(cf.Chart, NewFlag)

        Call modCommon.TableCreate(myCon, If(NewFlag, "h", "") + "history", WSREC.DBDir, NewTable)

        sprSK.Sheets(0).RowCount = 0

        Dim Sql As String = String.Format(" 
SELECT dd_code, dd_myung, dd_ymd, dd_gyobu, dd_chongto, dd_ilto, 
       dd_haesu, dd_yongbup, dd_gupyeo, dd_yewe, dd_jinchal, dd_dup
FROM {0} 
WHERE dd_saup = '{1}' 
AND dd_weibgu = '1' 
AND dd_chart = '{2}' 
AND dd_yuhyung = '{3}' 
AND dd_ymd >= '{4}' 
AND dd_ymd <= '{5}' 
AND dd_gubun = 'C' ",
              NewTable, cf.Saup, cf.Chart, cf.Yuhyung, cf.Ibymd, cf.Ymd)

        Dim dt = DpQuery(Of cspModels.Cs2002.Dd)(myCon, Sql, Nothing, "cs2002")

        ' With no rows, the grid stays at the zero rows set above.
        If dt.Any() = False Then

        Else
            With sprSK.Sheets(0)
                Dim iRow As Integer

                .RowCount = dt.Count

                ' Rows are ordered newest date first and by Dup within a date. Blank names are
                ' looked up by code before display.
                For Each dd In dt.OrderByDescending(Function(x) x.Ymd).ThenBy(Function(x) x.Dup)
                    If dd.Myung = "" Then dd.Myung = clsJinryo.skMyungSeek(dd.Code, dd.Ymd, cf.Saup, cf.Chart, "1", cf.Yuhyung, dd.Jinchal, NewFlag)
                    .Cells(iRow, .Columns("코드").Index).Value = dd.Code
                    .Cells(iRow, .Columns("상병명칭").Index).Value = dd.Myung
                    .Cells(iRow, .Columns("P").Index).Value = dd.Gyobu
                    .Cells(iRow, .Columns("과").Index).Value = dd.Chongto
                    ' The start date is built by joining Ilto and Haesu and formatting the result
                    ' as an eight-digit date.
                    .Cells(iRow, .Columns("개시일자").Index).Value = Format(Val(Trim(dd.Ilto + dd.Haesu)), "0000-00-00")
                    .Cells(iRow, .Columns("결").Index).Value = dd.Yongbup
                    .Cells(iRow, .Columns("상").Index).Value = dd.Gupyeo
                    .Cells(iRow, .Columns("특정기호").Index).Value = dd.Yewe
                    iRow = iRow + 1
                Next
            End With
        End If
    End Sub

    Private Sub Read_NurseRecord(cf As KardexRec)

        frmNurseRecords.Environment_Setting(True, mUsrR, EMRSIGN, EMRSignFile, EMRSignAuto, Nothing, cf.Saup, "1", cf.Chart, cf.Suname, cf.Yuhyung, cf.Ymd, cf.Jinchal, cf.Sex, cf.Nai, cf.Ibymd, cf.Teymd, cf.bsCode, "")

        Dim Gubun As String = Strings.Left(WSREC.GanhoGubun, 1)

        ' The first character of GanhoGubun, the same one given to this form's constructor,
        ' decides which history routine runs.
        If Gubun = "1" Then
            frmNurseRecords.History1(cf.Ymd, False, False, False)
        Else
            frmNurseRecords.History(cf.Ymd, False, False)
        End If
    End Sub
    Private Sub Read_Vital(cf As KardexRec)


        ' The vital form is given dtiYmd directly instead of cf.Ymd. After kardexClick, these hold
        ' the same date.
        Dim dwork As String = Format(dtiYmd.Value, "yyyyMMdd")

        frmVital.Environment_Setting(mUsrR, EMRSIGN, EMRSignAuto, cf.Saup,
                                     dwork, cf.Chart, cf.Suname, cf.Yuhyung,
                                      cf.Jinchal, cf.Ibymd, cf.bsCode, cf.Nai, cf.Sex, "")

        frmVital.History(dwork, False)
    End Sub
    Private Sub Read_IOSheet(cf As KardexRec)

        frmIOSheet.Environment_Setting(mUsrR, cf.Saup, cf.Ymd, cf.Chart, cf.Suname, cf.Yuhyung,
                                      cf.Jinchal, cf.Ibymd, cf.bsCode, cf.Nai, cf.Sex, "")

        ' The I/O sheet is opened through the form's history loader with an empty first argument.
        frmIOSheet.IOSheetLoad_History("", False)

    End Sub

    ''' <summary>
    ''' In Visual Basic, comparing a String with Nothing is also true for "", so an empty working
    ''' date returns False. The query covers the day before the working date through the working
    ''' date, newest first, and returns False when no meal rows exist.
    ''' </summary>
    Private Function foodLoad(cf As KardexRec) As Boolean

        If cf.Ymd = Nothing Then Return False

        Const BREAKFAST As Integer = 1 : Const LUNCH As Integer = 2 : Const DINNER As Integer = 3 : Const SNACK As Integer = 4

        Const 아침 As String = "01" : Const 점심 As String = "02" : Const 저녁 As String = "03" : Const 간식 As String = "04"

        Dim blR(4) As blRecord

        ' The yyyyMMdd text is formatted as a dashed date, moved back one day, then formatted back
        ' to yyyyMMdd.
        Dim dwork As String = Format(DateAdd("d", -1, Format(Val(cf.Ymd), "0000-00-00")), "yyyyMMdd")

        spr식이.Sheets("식이").RowCount = 0

        Dim Sql As String = " SELECT * FROM besiklist "
        Sql += " WHERE bl_chart = '" + cf.Chart + "' "
        Sql += " AND bl_ymd >= '" + dwork + "' "
        Sql += " AND bl_ymd <= '" + cf.Ymd + "' "
        Sql += " ORDER BY bl_ymd DESC "

        Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing : Return False
        End If

        Dim mTime1 As String = foodTimeSeek(아침)
        Dim mTime2 As String = foodTimeSeek(점심)
        Dim mTime3 As String = foodTimeSeek(저녁)
        Dim mTime4 As String = foodTimeSeek(간식)

        ' The suffixes line up with the meal constants 1–4, and slot 0 is unused. For i = 2, the
        ' loop reads columns such as "bl_l_name" and writes grid columns such as "식이l".
        Dim FoodGubun() As String = {"", "b", "l", "d", "k"}

        Dim ga As Double : Dim mYmd As String

        Dim row As Integer
        With spr식이.Sheets("식이")
            .RowCount = dt.Rows.Count
            For Each dRow As DataRow In dt.Rows
                ' DoEvents runs once per row so the window keeps responding while the grid fills.
                DoEvents(10)
                ' The meal slots are reset before each row so values from the previous day cannot
                ' carry over.
                blRecordClear(blR)
                ga = dRow("bl_auto")
                mYmd = Trim(dRow("bl_ymd") & "")
                For i As Integer = 1 To 4
                    With blR(i)
                        .Chk = Trim(dRow("bl_" & FoodGubun(i) & "_chk") & "")
                        .Gubun = Trim(dRow("bl_" & FoodGubun(i) & "_gubun") & "")
                        .Name = Trim(dRow("bl_" & FoodGubun(i) & "_name") & "")
                        .bGubun = Trim(dRow("bl_" & FoodGubun(i) & "_bgubun") & "")
                        .bName = Trim(dRow("bl_" & FoodGubun(i) & "_bname") & "")
                        .Calory = Trim(dRow("bl_" & FoodGubun(i) & "_calory") & "")
                        .inUser = Trim(dRow("bl_" & FoodGubun(i) & "_inuser") & "")
                        .Memo = Trim(dRow("bl_" & FoodGubun(i) & "_memo") & "")
                        .Cancel = Trim(dRow("bl_" & FoodGubun(i) & "_cancel") & "")
                        .oTime = ""
                        ' A serving time is shown only for meals whose check is "1". The time is
                        ' the configured time for that meal code, not a stored time.
                        If Trim(.Chk) = "1" Then

                            Select Case i
                                Case BREAKFAST
                                    .oTime = mTime1
                                Case LUNCH
                                    .oTime = mTime2
                                Case DINNER
                                    .oTime = mTime3
                                Case SNACK
                                    .oTime = mTime4
                            End Select
                        End If
                    End With
                Next
                .Cells(row, .Columns.Item("배식일자").Index).Value = Format(Val(mYmd), "0000-00-00")
                For i As Integer = BREAKFAST To SNACK
                    .Cells(row, .Columns.Item("C" & FoodGubun(i)).Index).Value = IIf(blR(i).Chk = "1", True, False)
                    .Cells(row, .Columns.Item("시간" & FoodGubun(i)).Index).Value = TimeStr(blR(i).oTime)
                    .Cells(row, .Columns.Item("식이" & FoodGubun(i)).Index).Value = blR(i).Name + " " + blR(i).Gubun
                    .Cells(row, .Columns.Item("보호자" & FoodGubun(i)).Index).Value = blR(i).bName + " " + blR(i).bGubun
                    .Cells(row, .Columns.Item("칼로리" & FoodGubun(i)).Index).Value = blR(i).Calory
                    .Cells(row, .Columns.Item("메모" & FoodGubun(i)).Index).Value = blR(i).Memo
                Next
                ' The row's bl_auto key is kept in the blAuto column alongside the displayed data.
                .Cells(row, .Columns("blAuto").Index).Value = ga
                row += 1
            Next
        End With

        dt = Nothing
        Return True

    End Function

    Private Sub blRecordClear(blR() As blRecord)
        For i As Integer = 1 To 4
            With blR(i)
                blR(i) = New blRecord
                .Chk = "0"
                .prevChk = "0"
            End With
        Next
    End Sub

    ''' <summary>
    ''' When the kardex_nstprNum setting is empty, the older layout is used: each nstpr day from the
    ''' previous day to the working date is appended in date order as three columns on sheet 0.
    ''' Otherwise, NSTPRSpreadSet builds sheet 1 from the setting.
    ''' </summary>
    Private Sub ntprLoad(cf As KardexRec)

        If cf.Ymd = Nothing Then Exit Sub

        Dim mySet = New My.MySettings

        If String.IsNullOrEmpty(mySet.kardex_nstprNum) = True Then


            Dim dwork As String = Format(DateAdd("d", -1, Format(Val(cf.Ymd), "0000-00-00")), "yyyyMMdd")

            ' Sheet 0 is activated and emptied of columns so NTPRDisplay's appends start at column
            ' 0.
            spr식이임상관찰.ActiveSheetIndex = 0

            spr식이임상관찰.Sheets("식이(임상관찰)").ColumnCount = 0

            Dim Sql As String = " SELECT * FROM nstpr "
            Sql += " WHERE ntpr_chart = '" + cf.Chart + "' "
            Sql += " AND ntpr_ymd <= '" + cf.Ymd + "' "
            Sql += " AND ntpr_ymd >= '" + dwork + "' "
            Sql += " ORDER BY ntpr_ymd ASC "

            Dim dt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing : Exit Sub
            End If

            For Each dRow As DataRow In dt.Rows
                NTPRDisplay(dRow)
            Next

            dt = Nothing

            Return
        End If


        NSTPRSpreadSet(mySet.kardex_nstprNum, cf)

    End Sub

    ''' <summary>
    ''' Appends one day as three columns. Row 0 holds the date spanned across the three columns, row
    ''' 1 holds the headers, and rows 2–4 hold breakfast, lunch and dinner. For each meal's diet, an
    ''' empty slot 1 is replaced by slot 2, or by slot 3 when slot 2 is also empty: "", "", "X"
    ''' shows "X". Tube and feeding values use slots 1–3 directly, one per meal row.
    ''' </summary>
    Private Sub NTPRDisplay(dR As DataRow)

        Dim breakfirst(3) As String : Dim breaklunch(3) As String : Dim breaknext(3) As String
        Dim breaktube(3) As String : Dim breakfeeding(3) As String

        Dim mYmd As String = Trim(dR("ntpr_ymd") & "")

        For nu As Integer = 1 To 3
            breakfirst(nu) = Trim(dR("ntpr_breakfirst" & nu) & "")
            breaklunch(nu) = Trim(dR("ntpr_lunch" & nu) & "")
            breaknext(nu) = Trim(dR("ntpr_dinner" & nu) & "")
            breaktube(nu) = Trim(dR("ntpr_tube" & nu) & "")
            breakfeeding(nu) = Trim(dR("ntpr_tubefeeding" & nu) & "")
        Next

        If Trim(breakfirst(1)) = "" Then
            If Trim(breakfirst(2)) = "" Then
                breakfirst(1) = breakfirst(3)
            Else
                breakfirst(1) = breakfirst(2)
            End If
        End If

        If Trim(breaklunch(1)) = "" Then
            If Trim(breaklunch(2)) = "" Then
                breaklunch(1) = breaklunch(3)
            Else
                breaklunch(1) = breaklunch(2)
            End If
        End If

        If Trim(breaknext(1)) = "" Then
            If Trim(breaknext(2)) = "" Then
                breaknext(1) = breaknext(3)
            Else
                breaknext(1) = breaknext(2)
            End If
        End If

        With spr식이임상관찰.Sheets("식이(임상관찰)")
            ' New columns start at the current count, so days appear left to right in query order.
            Dim col As Integer = .ColumnCount
            .ColumnCount += 3
            .AddSpanCell(0, col, 1, 3)
            .Cells(0, col).Value = Format(Val(mYmd), "0000-00-00")
            .Columns(col, col + 1).Width = 45
            .Columns(col + 2).Width = 85
            .Columns(col, col + 2).HorizontalAlignment = CellHorizontalAlignment.Center
            .Columns(col, col + 2).VerticalAlignment = CellVerticalAlignment.Center
            .Columns(col, col + 2).Locked = True

            .Cells(1, col).Value = "Diet"
            .Cells(1, col + 1).Value = "용량"
            .Cells(1, col + 2).Value = "비고"
            .Cells(2, col).Value = breakfirst(1)
            .Cells(2, col + 1).Value = breaktube(1)
            .Cells(2, col + 2).Value = breakfeeding(1)

            .Cells(3, col).Value = breaklunch(1)
            .Cells(3, col + 1).Value = breaktube(2)
            .Cells(3, col + 2).Value = breakfeeding(2)

            .Cells(4, col).Value = breaknext(1)
            .Cells(4, col + 1).Value = breaktube(3)
            .Cells(4, col + 2).Value = breakfeeding(3)

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds sheet 1 from scratch: it clears cell data, headers, rows and columns, then sets
    ''' four columns, a three-column row header, and the working date in row 0 spanning the first
    ''' three columns. An empty setting shows only the meal block.
    ''' </summary>
    Private Sub NSTPRSpreadSet(nsTprNum As String, cf As KardexRec)

        spr식이임상관찰.ActiveSheetIndex = 1

        ' Sheet 변수 설정
        Dim Sheet As FarPoint.Win.Spread.SheetView = spr식이임상관찰.Sheets("임상관찰")

        Sheet.ClearRange(0, 0, Sheet.RowCount, Sheet.ColumnCount, True)

        ' 열 및 행 헤더 리셋
        Sheet.ColumnHeader.RowCount = 0
        Sheet.RowHeader.ColumnCount = 0
        Sheet.RowCount = 0
        Sheet.ColumnCount = 0

        Dim col As Integer
        col = Sheet.ColumnCount
        Sheet.ColumnCount += 4
        Sheet.RowHeader.ColumnCount = 3
        Sheet.AddSpanCell(0, col, 1, 3)
        Sheet.RowCount = 1
        Sheet.RowHeader.Cells(0, 0).ColumnSpan = 3
        Sheet.RowHeader.Cells(0, 0).Text = "연   월   일"
        Sheet.Cells(0, col).Value = Format(Val(cf.Ymd), "0000-00-00")
        Sheet.RowHeader.Columns(0).Width = 50
        Sheet.RowHeader.Columns(1).Width = 50
        Sheet.RowHeader.Columns(2).Width = 50

        Dim selectnsTpr As List(Of System.Tuple(Of Integer, String))
        Dim sprIndex As Integer


        If nsTprNum = "" Then
            NstprSprSet_Meal(0)
        Else


            Dim sNstpr = Split(nsTprNum, " ")

            selectnsTpr = New List(Of System.Tuple(Of Integer, String))

            ' The setting is split on spaces. Each token containing "Checked" is split on ':', its
            ' first piece is parsed as an integer and its second piece is taken as the item name,
            ' so "2:X:Checked" gives (2, "X"). Names therefore cannot hold spaces or colons, and a
            ' non-numeric first piece makes Integer.Parse throw.
            For Each part As String In nsTprNum.Split(" "c)
                If part.Contains("Checked") Then
                    Dim pieces As String() = part.Split(":"c)
                    If pieces.Length >= 2 Then
                        Dim num As Integer = Integer.Parse(pieces(0))
                        Dim name As String = pieces(1)
                        selectnsTpr.Add(System.Tuple.Create(num, name))
                    End If
                End If
            Next

            sprIndex = 0

            ' Items are drawn in setting order. sprIndex advances by the number of rows PlusNumAdd
            ' reports for each item, so each item starts below the one before it.
            For Each item In selectnsTpr

                sprSet(item.Item2, sprIndex, cf)
                sprIndex += PlusNumAdd(item.Item2)

            Next

        End If

        ' Centring is applied to the first four columns of every row that the item builders
        ' created.
        For j As Integer = 0 To 3
            For i As Integer = 0 To Sheet.RowCount - 1
                CellX(Sheet, i, j).HorizontalAlignment = CellHorizontalAlignment.Center
                CellX(Sheet, i, j).VerticalAlignment = CellVerticalAlignment.Center
            Next
        Next

        ' Every cell is locked, which leaves the observation sheet read-only in this form.
        For j As Integer = 0 To Sheet.RowCount - 1
            For i As Integer = 0 To Sheet.ColumnCount - 1
                Sheet.Cells(j, i).Locked = True
            Next
        Next

        ' 정리

        Sheet = Nothing


    End Sub


End Class
