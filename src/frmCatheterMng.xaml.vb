' Manages indwelling urinary catheter records through two FarPoint sheets. The all-patients sheet
' (sprAllList/AllListSheet) can be filtered through its header row. Double-clicking one of its
' rows loads that patient into the header labels and into the per-patient sheet
' (sprList/ListSheet). Rows of the per-patient sheet fill the edit controls when double-clicked
' and are soft-deleted with the Delete key. The check boxes chk01, chk02 and chk03 choose mode
' "1", "2" or "3" for ListAllLoad, and each filter control reloads the list for whichever mode is
' checked. The two time boxes share the isHandlingInput flag, so text set by code is not
' reformatted again.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports MySql.Data.MySqlClient
Imports cspCalculateStructure.clsCalculateStructure
Imports cspVarSetup.clsVarSetup
Imports cspModels.Dtos.Ward
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmCatheterMng
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds FarPoint header markup for Gubun and prints sheet 0 of the given spread. "2" is the
    ''' per-patient list with the patient labels, "1" is the all-patients list, and "3" is the usage
    ''' statistics with its query period in landscape. Any other value keeps the existing header but
    ''' still applies the shared settings below. In the markup, /c, /l and /r align, /n breaks the
    ''' line, /p inserts the page number, and /fn, /fz and /fb set font name, size and bold.
    ''' </summary>
    Private Sub PrintLoad(spread As FpSpread, Gubun As String)
        Dim Print1 As String = ""
        Dim printInfo As PrintInfo = spread.Sheets(0).PrintInfo
        If Gubun = "2" Then
            Print1 = "[유치도뇨관 삽입관리 개별환자 리스트]"
            ' Hides the internal auto key column so it does not print. Only Gubun "2" shows it
            ' again after printing.
            ListSheet.Columns("auto").Visible = False
            printInfo.Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" & Print1 & "/l/fz""10"" /n" &
                "/l/fz""10"" /n" &
                "/c/fn""돋움""/fn""10""/fb0/fu0/fs1/f1수진자명: " & lblSuName.Text & "(차트번호 : " & lblChart.Text & ") /n" &
                String.Format("/c/fn""돋움""/fn""10""/fb0/fu0/fs1/f1 생년월일 : {0} / 성별 및 나이 : {1} / 입원일자 : {2} / 병실 : {3}", lblBirth.Text, Replace(lblGender.Text, "/", " "), lblIbYmd.Text, lblBsCode.Text) & "/l/fz""10"" /n/l/fz""10"" /n" &
                "/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1출력일자: " & Format(Date.Now.ToString("yyyy-MM-dd"), "") & "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1#Page :/p" & "/n/l/fz""10"" /n"
            printInfo.Orientation = PrintOrientation.Portrait
        ElseIf Gubun = "1" Then
            Print1 = "[유치도뇨관 삽입관리 전체환자 리스트]"
            printInfo.Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" & Print1 & "/l/fz""10"" /n" &
                "/l/fz""10"" /n" &
                "/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1출력일자: " & Format(Date.Now.ToString("yyyy-MM-dd"), "") & "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1#Page :/p" & "/n/l/fz""10"" /n"

            printInfo.Orientation = PrintOrientation.Portrait
        ElseIf Gubun = "3" Then
            Print1 = "[유치도뇨관 사용통계 리스트]"
            printInfo.Header = "/c/fn""돋움""/fz""18""/fb1/fu0/fs1/f1" & Print1 & "/l/fz""10"" /n" &
           "/l/fz""10"" /n" &
           "/l/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" & $"조회기간 : {dtiTongSymd.Value.ToString("yyyy-MM-dd")} ~ {dtiTongEymd.Value.ToString("yyyy-MM-dd")} " & "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1" & $"출력일자 : {Format(Date.Now.ToString("yyyy-MM-dd"), "")} /n" &
           "/l/fz""10"" /n"
            ' Only mode "3" sets a footer; the other modes put the page number in the right part
            ' of the header. Because the footer stays on the sheet's PrintInfo, later prints of
            ' that sheet keep it.
            printInfo.Footer = "/r/fn""돋움""/fz""10""/fb0/fu0/fs1/f1#Page : /p/n"
            printInfo.Orientation = PrintOrientation.Landscape
        End If

        printInfo.PrintType = PrintType.All
        printInfo.Centering = Centering.Horizontal
        printInfo.ShowBorder = True
        printInfo.ShowColor = False
        printInfo.Margin.Bottom = 20
        printInfo.Margin.Top = 20
        Dim myScale As New SmartPrintRulesCollection()

        ' Lets SmartPrint shrink from scale 1 down to 0.3 in 0.01 steps so the sheet fits one page
        ' wide. The 1000-page height leaves the length effectively free.
        myScale.Add(New ScaleRule(ResetOption.All, 1, 0.3, 0.01))
        printInfo.SmartPrintRules = myScale
        printInfo.SmartPrintPagesWide = 1
        printInfo.SmartPrintPagesTall = 1000

        printInfo.UseSmartPrint = True
        ' With Preview off, SafePrint sends the job straight out, and the completion message
        ' follows whatever it does.
        printInfo.Preview = False

        spread.SafePrint(spread, 0)


        Msg("출력이 완료되었습니다.", MessageBoxButtons.OK, 1, "")
        If Gubun = "2" Then
            ListSheet.Columns("auto").Visible = True
        End If
        printInfo = Nothing
    End Sub

    ''' <summary>
    ''' Exports the per-patient list. The identity columns, normally hidden because the labels show
    ''' them, are made visible so the file stands on its own, and auto is hidden. Everything is
    ''' toggled back after SaveExcel, so an exception inside it would leave the export layout on
    ''' screen.
    ''' </summary>
    Private Sub btnExcel_Click(sender As Object, e As EventArgs) Handles btnExcel.Click
        If ListSheet.RowCount = 0 Then
            Msg("저장할 리스트가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        ' A result of 7 is the value of DialogResult.No and cancels the export.
        If Msg("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = 7 Then Return
        Dim titName As String = "[유치도뇨관 삽입관리 개별환자 리스트]"
        ListSheet.Columns("수진자명").Visible = True
        ListSheet.Columns("성별").Visible = True
        ListSheet.Columns("나이").Visible = True
        ListSheet.Columns("병실").Visible = True
        ListSheet.Columns("입원일자").Visible = True
        ListSheet.Columns("auto").Visible = False
        SaveExcel(titName, sprList, True)
        ListSheet.Columns("auto").Visible = True
        ListSheet.Columns("수진자명").Visible = False
        ListSheet.Columns("성별").Visible = False
        ListSheet.Columns("나이").Visible = False
        ListSheet.Columns("병실").Visible = False
        ListSheet.Columns("입원일자").Visible = False
    End Sub

    ''' <summary>
    ''' Prints the all-patients list with the mode "1" header.
    ''' </summary>
    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        If AllListSheet.RowCount = 0 Then
            Msg("출력할 리스트가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        PrintLoad(sprAllList, "1")

    End Sub

    ''' <summary>
    ''' Exports the all-patients list as shown, with no column toggling.
    ''' </summary>
    Private Sub btnListExcel_Click(sender As Object, e As EventArgs) Handles btnListExcel.Click
        If AllListSheet.RowCount = 0 Then
            Msg("저장할 리스트가 없습니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If
        If Msg("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = 7 Then Return
        SaveExcel("[유치도뇨관 삽입관리 전체환자 리스트]", sprAllList, True)

    End Sub

    ''' <summary>
    ''' Clears the form and fills the patient labels for Chart. It reads the form state AdmissionYmd
    ''' and WardCode, so callers must set them first. Birth is treated as yyyyMMdd: "19850312"
    ''' becomes "1985-03-12". Age is measured against today.
    ''' </summary>
    Private Sub NewChartSet(Chart As String)
        Init()
        Dim Jumin As String = wjJuminSeek(Chart, "")
        Dim birth As String = birthDaySeek(Jumin)
        Dim Ages As Integer = AgeCalculate2(Date.Now.ToString("yyyyMMdd"), birth)
        lblChart.Text = Chart
        lblSuName.Text = sunameSeek(Chart)
        lblBirth.Text = Strings.Left(birth, 4) & "-" & Mid(birth, 5, 2) & "-" & Mid(birth, 7, 2)
        lblGender.Text = sexSeek(Jumin) & " / " & Ages
        If AdmissionYmd = "" Then
            lblIbYmd.Text = ""
        Else
            lblIbYmd.Text = Strings.Left(AdmissionYmd, 4) & "-" & Mid(AdmissionYmd, 5, 2) & "-" & Mid(AdmissionYmd, 7, 2)

        End If
        If WardCode = "" Then
            lblBsCode.Text = ""
        Else
            lblBsCode.Text = Bstrim(WardCode, 0)
        End If

        Dim gijunYmd As String = dtp_ymd.Value.ToString("yyyyMMdd")

        ' Warns when SpecificCodeChk holds for the dtp_ymd date but CatheterlistDataExist reports
        ' no catheter row for that date. The message tells the user that an M0060 order exists and
        ' that insertion date and time must be saved.
        If SpecificCodeChk(gijunYmd, Chart) AndAlso CatheterlistDataExist(gijunYmd, Chart) = False Then
            Msg("해당환자의 M0060 처방이 있는데 기준일자에 유치도뇨관 데이터가 없습니다." & vbCrLf & vbCrLf &
                "유치도뇨관 삽입일자 및 시간을 저장해주세요!!", MessageBoxButtons.OK, 1, "")
        End If

    End Sub
    ''' <summary>
    ''' Strips colons and passes the box's Tag ("iTime" or "rTime") to HandleTimeInput. Tag must be
    ''' set, or ToString fails on Nothing.
    ''' </summary>
    Private Sub textBoxTime_TextChanged(sender As Object, e As EventArgs)
        Dim textBox As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        Dim input As String = Replace(textBox.Text, ":", "")
        HandleTimeInput(textBox, input, textBox.Tag.ToString())
    End Sub

    ''' <summary>
    ''' Turns typed digits into HH:mm. "0930" gives 930, which is under 2400 with minutes "30", so
    ''' the box becomes "09:30". "2400" and "0975" clear the box after a message. Two digits such as
    ''' "09" become "09:00". One or three digits are left as typed. Setting Text raises TextChanged
    ''' again, and the flag check below turns that nested call into a no-op.
    ''' </summary>
    Private Sub HandleTimeInput(textBox As DevExpress.XtraEditors.TextEdit, input As String, timeTag As String)
        If isHandlingInput Then Exit Sub
        If IsNumeric(input) AndAlso input.Length >= 4 Then
            Dim timeValue As Integer = Convert.ToInt32(input)
            If timeValue >= 2400 Then
                Msg("최대 24시 이하로 입력해주세요!!", MessageBoxButtons.OK, 1, "")
                isHandlingInput = True
                If timeTag = "iTime" Then
                    txtiTime.Text = ""
                Else
                    txtrTime.Text = ""
                End If
                isHandlingInput = False
                Exit Sub
            End If
            ' Minutes are characters 3–4 of the digit string, so "12345" checks "34" and then
            ' displays "12:345".
            If CDbl(Mid(input, 3, 2)) > 59 Then
                Msg("분은 최대 59분 이하로 입력해주세요!!", MessageBoxButtons.OK, 1, "")
                isHandlingInput = True
                If timeTag = "iTime" Then
                    txtiTime.Text = ""
                Else
                    txtrTime.Text = ""
                End If
                isHandlingInput = False
                Exit Sub
            End If
            isHandlingInput = True
            If input <> "" Then
                If timeTag = "iTime" Then
                    txtiTime.Text = Strings.Left(input, 2) & ":" & Mid(input, 3)
                    txtiTime.SelectionStart = txtiTime.Text.Length
                ElseIf timeTag = "rTime" Then
                    txtrTime.Text = Strings.Left(input, 2) & ":" & Mid(input, 3)
                    txtrTime.SelectionStart = txtrTime.Text.Length
                End If
            End If
            isHandlingInput = False
        ElseIf IsNumeric(input) AndAlso input.Length = 2 Then
            Dim timeValue As Integer = Convert.ToInt32(input)
            isHandlingInput = True
            If timeTag = "iTime" Then
                txtiTime.Text = Strings.Left(input, 2) & ":00"
                txtiTime.SelectionStart = txtiTime.Text.Length
            ElseIf timeTag = "rTime" Then
                txtrTime.Text = Strings.Left(input, 2) & ":00"
                txtrTime.SelectionStart = txtrTime.Text.Length
            End If
            isHandlingInput = False
        End If

    End Sub
    ''' <summary>
    ''' Enter moves on to the removal date. Backspace or Delete strips the colon so the user edits
    ''' raw digits, and the flag keeps that change from being reformatted straight away.
    ''' </summary>
    Private Sub txtiTime_KeyDown(sender As Object, e As KeyEventArgs) Handles txtiTime.KeyDown
        If e.KeyCode = Keys.Enter Then
            dti_removeYmd.Focus()
        ElseIf e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete Then
            isHandlingInput = True
            txtiTime.Text = Replace(txtiTime.Text, ":", "")
            txtiTime.SelectionStart = txtiTime.Text.Length
            isHandlingInput = False

        End If
    End Sub
    ''' <summary>
    ''' Same as the insertion box, except Enter moves to the save button.
    ''' </summary>
    Private Sub txtrTime_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrTime.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        ElseIf e.KeyCode = Keys.Back OrElse e.KeyCode = Keys.Delete Then
            isHandlingInput = True
            txtrTime.Text = Replace(txtrTime.Text, ":", "")
            txtrTime.SelectionStart = txtrTime.Text.Length
            isHandlingInput = False

        End If
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteCtl(sprSelectionList())
        End If

    End Sub
    ''' <summary>
    ''' Collects distinct row indices over all selection ranges, in selection order and ascending
    ''' within each range. Overlapping ranges of rows 2–4 and 3–5 give [2, 3, 4, 5].
    ''' </summary>
    Private Function sprSelectionList() As List(Of Integer)
        Dim Selection As CellRange() = sprList.ActiveSheet.GetSelections()
        Dim rowList As New List(Of Integer)
        For Each x As CellRange In Selection
            Dim rowStart As Integer = x.Row
            Dim rowEnd As Integer = x.Row + x.RowCount - 1
            For R As Integer = rowStart To rowEnd
                If Not rowList.Contains(R) Then
                    rowList.Add(R)
                End If
            Next
        Next
        Return rowList

    End Function
    ''' <summary>
    ''' Confirms using 1-based row numbers. For several rows it quotes the first and last list
    ''' entries, which follow selection order and need not be the lowest and highest. An empty list
    ''' skips the prompt and the loop but still shows the message and reloads.
    ''' </summary>
    Private Sub DeleteCtl(delList As List(Of Integer))
        If delList.Count = 1 Then
            If Msg((delList(0) + 1) & "행의 데이터를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = 7 Then Exit Sub
        ElseIf delList.Count > 1 Then
            If Msg($"{(delList(0) + 1)}행부터 { CInt(delList.Last()) + 1} 행까지 데이터를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = 7 Then Exit Sub
        End If

        For i As Integer = 0 To delList.Count - 1
            Dim auto As Double = CellX(ListSheet, delList(i), "auto").Value
            ' Soft delete: the row stays in catheterlist and is marked with ctl_dc = '1', a
            ' yyyyMMddHHmmss timestamp and the current user id. It is keyed by the hidden auto
            ' column.
            Dim ist As String = $" UPDATE catheterlist set ctl_dc = '1',
             ctl_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'),
             ctl_dcuser = '{MySqlHelper.EscapeString(CurrentUser.ID & "")}'
             WHERE ctl_auto = {auto} "
            My_EXECUTE(myCon, ist, WSREC.DBDir)
        Next
        Msg("삭제되었습니다.", MessageBoxButtons.OK, 1, "")
        ' Init resets the form, then the list reloads for the checked mode. The same three-way
        ' dispatch appears in every filter handler below.
        Init()
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If

    End Sub

    ''' <summary>
    ''' Loads the row into the edit controls, with lblAuto holding the row's auto key. Dates must be
    ''' exactly yyyy-MM-dd or ParseExact throws. An empty removal date clears both removal controls.
    ''' Each time assignment is wrapped in the flag so HandleTimeInput leaves the stored text alone.
    ''' cmbSaup is chosen by exact string match, and no match keeps the previous selection.
    ''' </summary>
    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        Dim auto As String = CellX(ListSheet, e.Row, "auto").Value
        lblAuto.Text = auto
        Dim saupValue As String = CellX(ListSheet, e.Row, "사업자").Value
        Dim iYmd As String = CellX(ListSheet, e.Row, "삽입일자").Value
        Dim iTime As String = CellX(ListSheet, e.Row, "삽입시간").Value
        Dim rYmd As String = CellX(ListSheet, e.Row, "제거일자").Value
        Dim rTime As String = CellX(ListSheet, e.Row, "제거시간").Value
        Dim inputFormat As String = "yyyy-MM-dd"
        dti_insertYmd.Value = DateTime.ParseExact(iYmd, inputFormat, System.Globalization.CultureInfo.InvariantCulture)
        isHandlingInput = True
        txtiTime.Text = iTime
        isHandlingInput = False
        If rYmd <> "" Then
            dti_removeYmd.Value = DateTime.ParseExact(rYmd, inputFormat, System.Globalization.CultureInfo.InvariantCulture)
            isHandlingInput = True
            txtrTime.Text = rTime
            isHandlingInput = False
        Else
            dti_removeYmd.Value = Nothing
            isHandlingInput = True
            txtrTime.Text = ""
            isHandlingInput = False

        End If
        For i As Integer = 0 To cmbSaup.Properties.Items.Count - 1
            If saupValue = cmbSaup.Properties.Items(i) Then
                cmbSaup.SelectedItem = cmbSaup.Properties.Items(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' One handler serves all three boxes. Mode "3" shows the period panel and disables the
    ''' reference date, since that mode uses the period instead.
    ''' </summary>
    Private Sub chk01_CheckedChanged(sender As Object, e As EventArgs) Handles chk03.CheckedChanged, chk02.CheckedChanged, chk01.CheckedChanged
        If chk01.Checked Then
            pnlPeriod.Visible = False
            dtp_ymd.Enabled = True
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            pnlPeriod.Visible = False
            dtp_ymd.Enabled = True
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            pnlPeriod.Visible = True
            dtp_ymd.Enabled = False
            ListAllLoad("3")
        End If

    End Sub

    ''' <summary>
    ''' Changing the reference date reloads the current mode.
    ''' </summary>
    Private Sub dtp_ymd_ValueChanged(sender As Object, e As EventArgs) Handles dtp_ymd.ValueChanged
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If
    End Sub

    ''' <summary>
    ''' A new cmbBs selection reloads the current mode.
    ''' </summary>
    Private Sub cmbBs_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbBs.SelectedValueChanged
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If

    End Sub

    ''' <summary>
    ''' A new cmbJinchal selection reloads the current mode.
    ''' </summary>
    Private Sub cmbJinchal_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbJinchal.SelectedValueChanged
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If

    End Sub

    ''' <summary>
    ''' Order matters here. WardCode and AdmissionYmd (dashes removed) must be set before
    ''' NewChartSet reads them. Saup is first derived from the row's Jinchal and then replaced after
    ''' ListLoad by the ctlStructure stored in the chart cell's Tag. CType throws if that Tag holds
    ''' anything else.
    ''' </summary>
    Private Sub sprAllList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprAllList.CellDoubleClick
        Dim ChartNo As String = CellX(AllListSheet, e.Row, "차트번호").Value
        WardCode = CellX(AllListSheet, e.Row, "병실").Value
        AdmissionYmd = Replace(CellX(AllListSheet, e.Row, "입원일자").Value, "-", "")
        Jinchal = CellX(AllListSheet, e.Row, "진료실").Value
        Dim gijunYmd As String = dtp_ymd.Value.ToString("yyyyMMdd")
        Saup = DoctorSaupSeek3(Jinchal, gijunYmd)

        NewChartSet(ChartNo)
        Chart = ChartNo
        ListLoad()
        Dim str As ctlStructure = CType(CellX(AllListSheet, e.Row, "차트번호").Tag, ctlStructure)
        Saup = str.pSaup
        Weibgu = "1"
        Jinchal = str.Jinchal
        Yuhyung = str.pYuhyung

    End Sub

    ''' <summary>
    ''' Clicking a header cell below the first header row opens cmbSearch over that column, because
    ''' the second header row holds the filter text. Its list has a blank entry plus the distinct
    ''' trimmed values, sorted. The dropdown widens to the widest value × 1.15 + 35 pixels, with 60
    ''' as the minimum. Tag keeps the header cell for TextChanged. A click on data cells hides the
    ''' combo.
    ''' </summary>
    Private Sub sprAllList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprAllList.CellClick
        If e.ColumnHeader Then
            If e.ActualRowLayoutIndex > 0 Then
                SprHeader_Ctrl(sprAllList, e.Column, cmbSearch, sprAllList.ActiveSheetIndex, 1)
                cmbSearch.DropDownWidth = 60
                cmbSearch.Tag = AllListSheet.ColumnHeader.Cells(1, e.Column)
                Dim arr As New List(Of String) From {""}
                Dim selText As String = Trim(AllListSheet.ColumnHeader.Cells(1, e.Column).Text)
                For i As Integer = 0 To AllListSheet.RowCount - 1
                    Dim stext As String = Trim(AllListSheet.Cells(i, e.Column).Value)
                    Dim valueWidth As Integer = CInt(TextRenderer.MeasureText(stext, cmbSearch.Font).Width * 1.15 + 35)
                    If valueWidth > cmbSearch.DropDownWidth Then
                        cmbSearch.DropDownWidth = valueWidth
                    End If
                    If Not arr.Contains(stext) Then
                        arr.Add(stext)
                    End If
                Next
                arr.Sort()
                cmbSearch.Items.Clear()
                cmbSearch.Items.AddRange(arr.ToArray)
                cmbSearch.Text = selText
                cmbSearch.Visible = True
                cmbSearch.Focus()
            End If
        ElseIf e.ColumnHeader = False Then
            cmbSearch.Visible = False
        End If

    End Sub

    Private Sub cmbSearch_Enter(sender As Object, e As EventArgs) Handles cmbSearch.Enter
        Me.cmbSearch.ImeMode = Windows.Forms.ImeMode.Hangul
    End Sub

    ''' <summary>
    ''' Hides and empties the combo before clearing its text. Because Visible is already False, the
    ''' TextChanged raised by that clearing does not rerun the filter. Header filter cells holding
    ''' Nothing become "" so SearchEvent's Trim sees text.
    ''' </summary>
    Private Sub cmbSearch_Leave(sender As Object, e As EventArgs) Handles cmbSearch.Leave
        cmbSearch.Visible = False
        cmbSearch.Items.Clear()
        cmbSearch.Text = Nothing
        With sprAllList.ActiveSheet
            For i As Integer = 0 To .ColumnCount - 1
                If .ColumnHeader.Cells(1, i).Value = Nothing Then .ColumnHeader.Cells(1, i).Value = ""
            Next
        End With

    End Sub
    ''' <summary>
    ''' Writes the chosen text into the stored header filter cell and refilters. This runs only
    ''' while the combo is shown.
    ''' </summary>
    Private Sub cmbSearch_TextChanged(sender As Object, e As EventArgs) Handles cmbSearch.TextChanged
        If cmbSearch.Visible Then
            Dim selText As String = cmbSearch.Text
            Dim cell As Cell = CType(cmbSearch.Tag, Cell)
            cell.Text = selText
            SearchEvent(sprAllList.ActiveSheet, cell.Column.Index)
        End If
    End Sub
    ''' <summary>
    ''' Shows every row again, then, for each column whose header filter is not blank, hides rows
    ''' whose value lacks the filter text, ignoring case. Filters combine with AND: "A" in one
    ''' column and "1" in another keeps only rows containing both. An empty sheet returns before
    ''' layout is suspended.
    ''' </summary>
    Private Sub SearchEvent(svs As SheetView, selectedColumn As Integer)
        With svs
            If .RowCount = 0 Then Exit Sub
            .FpSpread.SuspendLayout()
            .Rows(0, .RowCount - 1).Visible = True
            Dim rowCnt As Integer = 0
            For c As Integer = 0 To .ColumnCount - 1
                Dim searchVal As String = Trim(.ColumnHeader.Cells(1, c).Text)
                If searchVal = "" Then Continue For
                For r As Integer = 0 To .RowCount - 1
                    If .Rows(r).Visible = False Then Continue For
                    Dim cellVal As String = Trim(.Cells(r, c).Value)
                    If cellVal.IndexOf(searchVal, 0, cellVal.Length, StringComparison.InvariantCultureIgnoreCase) = -1 Then .Rows(r).Visible = False
                    If .Rows(r).Visible Then rowCnt += 1
                Next
            Next
            .FpSpread.ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' Enter jumps to the first row still visible after filtering and moves focus back to the
    ''' sheet.
    ''' </summary>
    Private Sub cmbSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            With AllListSheet
                For i As Integer = 0 To .RowCount - 1
                    If .Rows(i).Visible Then
                        sprAllList.Focus()
                        .SetActiveCell(i, 0)
                        Exit For
                    End If
                Next
            End With
        End If
    End Sub

    Private Sub dti_Symd_TextChanged(sender As Object, e As EventArgs) Handles dti_Symd.TextChanged
        If chk01.Checked Then
            ListAllLoad("1")
        ElseIf chk02.Checked Then
            ListAllLoad("2")
        ElseIf chk03.Checked Then
            ListAllLoad("3")
        End If

    End Sub

    ''' <summary>
    ''' Dispose closes and releases the form.
    ''' </summary>
    Private Sub btnTongExit_Click(sender As Object, e As EventArgs) Handles btnTongExit.Click
        Dispose()
    End Sub


End Class
