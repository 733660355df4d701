' Handles events for a form that lists vital-sign rows per ward in a spreadsheet grid. The "조회"
' sheet holds the rows being edited, and the "출력" sheet is rebuilt from it for a printed
' handwriting list. A search runs when a time is chosen or when the last-list box becomes checked,
' and saving runs mSave inside a transaction. A checked combo decides which value columns are
' visible; its choices persist in application settings, joined by Chr(1), and the print row height
' persists through a slider. While the FormLoad flag is False, the settings and combo handlers
' return early, so changes made in the constructor are not saved back.
Imports FarPoint.Win.Spread
Imports System.Drawing
Imports FarPoint.Win.Spread.Model
Imports cspCalculateStructure.clsCalculateStructure
Imports System.Windows
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspControls

Partial Public Class frmBatchVitalSign
    Inherits DevComponents.DotNetBar.OfficeForm

    Dim dPrt As New cspDrawPrint.clsDrawPrint

    ''' <summary>
    ''' Guard flag tested by the ward combo, slider and column-combo handlers, which do nothing
    ''' while it is False.
    ''' </summary>
    Dim FormLoad As Boolean = False
    Public CalYmd As String = ""
    Dim EditBol As Boolean = False

    ''' <summary>
    ''' Flat row of string fields for one vital-sign entry, with the I/O measures grouped after the
    ''' basic vitals.
    ''' </summary>
    Private Structure VitalRecord
        Dim Saup As String
        Dim Chart As String
        Dim Ymd As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Fymd As String
        Dim ibYmd As String
        Dim teYmd As String
        Dim BsCode As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim Nurse As String
        Dim Hulap2 As String
        Dim Hulap1 As String
        Dim Maekbak As String
        Dim Hohup As String
        Dim Cheon As String
        Dim Weight As String
        Dim Height As String
        Dim bmi As String
        Dim glucose As String
        Dim spo2 As String

        'i/o
        Dim intake As String
        Dim urine As String
        Dim stools As String
        Dim fluids As String
        Dim blood As String
        Dim aspiration As String
        Dim drainage As String
        Dim vomitus As String

        Dim username As String
        Dim auto As String
        Dim indate As String
        Dim Etc3 As String
        Dim Etc4 As String

        ''' <summary>
        ''' Resets every field to an empty string except Etc3, which starts as "0" rather than
        ''' empty.
        ''' </summary>
        Friend Sub initialize()
            Saup = ""
            Chart = ""
            Ymd = ""
            Yuhyung = ""
            Jinchal = ""
            Fymd = ""
            ibYmd = ""
            teYmd = ""
            BsCode = ""
            Suname = ""
            Sex = ""
            Nai = ""
            Nurse = ""
            Hulap2 = ""
            Hulap1 = ""
            Maekbak = ""
            Hohup = ""
            Cheon = ""

            Weight = ""
            Height = ""
            bmi = ""
            glucose = ""
            spo2 = ""

            intake = ""
            urine = ""
            stools = ""
            fluids = ""
            blood = ""
            aspiration = ""
            drainage = ""
            vomitus = ""

            username = ""
            auto = ""
            indate = ""
            Etc3 = "0"

            Etc4 = ""
        End Sub
    End Structure

    Private Sub btn_mPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mPrint.Click
        ' Printing requires the user's aPrint flag to be exactly "1" after trimming; anything else
        ' shows the no-permission message and stops.
        If Trim(mUsrR.aPrint) <> "1" Then
            MSG(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                    "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK)
            Exit Sub
        End If

        Dim Rtn As DialogResult

        Rtn = MSG("출력하시겠습니까?", MessageBoxButtons.YesNo)
        If Rtn = DialogResult.No Then Exit Sub

        ' Both strings use Spread's print-header codes: /fn is the font name, /fz the size, /c /l
        ' /r set alignment, /n breaks the line and /p inserts the page number.
        Dim f1 As String = "/fn""돋움""/fz""20""/fb0/fi0/fu0/fk0/fs1"
        Dim f2 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
        Dim sPrintHead As String = "/c" & f1 & "【 Vital Sign " & "병동별등록" & " 】/n" & " " & "/n" & " "
        sPrintHead = sPrintHead & "/l" & f2 & "출력일자 : " & Date.Now.ToString & "/c" & f2 & "병동 : " & com_bydong.Text & "/r#Page : /p/n" & " "

        SetAutoPrintOrientation(sprList.Sheets(0))
        With sprList.Sheets(0).PrintInfo
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 20
            .Margin.Bottom = 20
            '전체 출력
            .Header = sPrintHead
            .Centering = Centering.Horizontal '용지정렬 --> 중앙
            .PrintType = PrintType.All
            Dim tRule As New SmartPrintRulesCollection
            .UseSmartPrint = True
            ' Smart print starts at 100% scale and shrinks in 1% steps down to 30% until the sheet
            ' fits one page wide; 1000 pages tall in effect leaves the height unlimited.
            tRule.Add(New ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))

            .SmartPrintRules = tRule
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            .Preview = False
        End With

        sprList.PrintSheet(0)

    End Sub

    Private Sub btn_mExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mExcel.Click
        ' Any answer other than No, including closing the box, goes on to save the workbook.
        If MSG("엑셀파일로 저장하시겠습니까?", MessageBoxButtons.YesNo) <> DialogResult.No Then
            SaveExcel("Vital Sign 병동별등록", sprList, True)
        End If
    End Sub

    Private Sub btn_mExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_mExit.Click
        Me.Close()
    End Sub

    Private Sub com_hTime_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_hTime.SelectedValueChanged
        ' An empty time hides the new-save button and skips the search; choosing a time shows the
        ' button and reloads the list.
        If com_hTime.Text = "" Then
            btnNewSave.Visible = False
            Exit Sub
        End If


        btnNewSave.Visible = True

        mSearch()
    End Sub

    Private Sub chk_VsLastList_CheckValueChanged(sender As Object, e As EventArgs) Handles chk_VsLastList.CheckValueChanged
        ' Only a change into the checked state triggers a search, so unchecking leaves the current
        ' list as it is.
        If chk_VsLastList.CheckState <> CheckState.Checked Then
            Exit Sub
        End If

        btn_mSearch_Click(btn_mSearch, Nothing)
    End Sub

    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        If FormLoad = False Then
            Exit Sub
        End If

        ' Refills com_bydong2 from the ward selected in com_bydong.
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
    End Sub

    Private Sub btnListPrint_Click(sender As Object, e As EventArgs) Handles btnListPrint.Click
        Dim Orisheet As FarPoint.Win.Spread.SheetView = sprList.Sheets("출력")
        ' Row height for the printed list comes from the slider, whose value is persisted in
        ' sliderHeight_ValueChanged.
        Orisheet.Rows.Default.Height = sliderHeight.Value

        '전체 초기화
        Orisheet.RowCount = 0

        ' Setting the row count to zero first discards every earlier row, so the sheet then gets
        ' exactly as many fresh rows as "조회" has.
        Orisheet.RowCount = sprList.Sheets("조회").RowCount

        ' Draws a dashed grey (RGB 136,136,136) border along column 0 for all rows.
        BorderSet(sprList.Sheets("출력"), 0, 0, Orisheet.RowCount - 1, 0, New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.Dashed, System.Drawing.Color.FromArgb(CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(136, Byte), Integer))), True, False, False, False)

        For i As Integer = 0 To sprList.Sheets("조회").RowCount - 1
            Orisheet.Cells(i, Orisheet.Columns("병실").Index).Value = sprList.Sheets("조회").Cells(i, sprList.Sheets("조회").Columns("병실").Index).Value
            Orisheet.Cells(i, Orisheet.Columns("수진자명").Index).Value = sprList.Sheets("조회").Cells(i, sprList.Sheets("조회").Columns("수진자명").Index).Value
            ' The 6A, 2P and 7P cells are set to a single space rather than left empty, giving
            ' blank boxes to fill in by hand.
            Orisheet.Cells(i, Orisheet.Columns("6A").Index).Value = " "
            Orisheet.Cells(i, Orisheet.Columns("2P").Index).Value = " "
            Orisheet.Cells(i, Orisheet.Columns("7P").Index).Value = " "
        Next

        ' Always-merge on column 0 joins adjacent cells with equal values, so a room shared by
        ' several consecutive patients prints once.
        Orisheet.SetColumnMerge(0, MergePolicy.Always)
        Orisheet = Nothing

        With sprList.Sheets(1).PrintInfo
            .Margin.Left = 10
            .Margin.Right = 10
            .Margin.Top = 20
            .Margin.Bottom = 20

            Dim f1 As String = "/fn""돋움""/fz""15""/fb0/fi0/fu0/fk0/fs1"
            Dim f2 As String = "/fn""돋움""/fz""10""/fb0/fi0/fu0/fk0/fs2"
            Dim sPrintHead As String = "/c" & f1 & "【 Vital Sign " + Format(dt_sYmd.Value, "yyyy-MM-dd") & "  】/n /n "
            sPrintHead = sPrintHead & "/l" & f2 & "병동 : " & com_bydong.Text & "/r#Page : /p/n "

            .Header = sPrintHead
            .Orientation = PrintOrientation.Portrait
            .Centering = Centering.Horizontal
            .PrintType = PrintType.All
            .ShowRowHeader = PrintHeader.Hide
            Dim tRule As New SmartPrintRulesCollection
            .UseSmartPrint = True
            ' The landscape rule runs before scaling, so the sheet can turn landscape before it is
            ' shrunk.
            tRule.Add(New LandscapeRule(ResetOption.All))
            tRule.Add(New ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))

            .SmartPrintRules = tRule
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            .Preview = False
        End With

        sprList.PrintSheet(1)
    End Sub

    Private Sub GroupPanel3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub sprList_CellClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles sprList.CellClick
        Dim Orisheet As FarPoint.Win.Spread.SheetView = sprList.Sheets(0)

        If Orisheet.RowCount = 0 Then Exit Sub

        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader = True Then
                Dim sColumn As Integer = e.Column
                ' A bulk fill only applies to header clicks between the "혈압(고)" and "Vomitus"
                ' columns, inclusive, by index.
                If sColumn >= Orisheet.Columns("혈압(고)").Index AndAlso sColumn <= Orisheet.Columns("Vomitus").Index Then
                    Dim headerText As String = Orisheet.ColumnHeader.Cells(0, e.Column).Text
                    Dim DoseSet As String = InputBox("`" & headerText & "` 항목의 값을 일괄적으로 입력합니다.", "일괄입력", " ")
                    ' Cancel returns an empty string, which VB treats as equal to Nothing, so the
                    ' fill stops. Accepting the default single space trims to "" and blanks the
                    ' whole column.
                    If DoseSet = Nothing Then Exit Sub

                    DoseSet = Trim(DoseSet)
                    For i As Integer = 0 To Orisheet.RowCount - 1
                        Orisheet.Cells(i, e.Column).Value = DoseSet
                    Next
                End If
            Else
                ' A right-click on a data cell opens the context menu at the cursor instead of
                ' editing.
                ctms.Show(Control.MousePosition)
            End If
        Else
            If e.Column = Orisheet.Columns("C2").Index Then
                CheckAll_SpreadHeader(sprList, e)
            End If
        End If

        Orisheet = Nothing
    End Sub

    ''' <summary>
    ''' Shared by KeyDown and DialogKey, so e is late-bound; both argument types expose KeyCode and
    ''' Handled.
    ''' </summary>
    Private Sub KeyEvent_NextFocus(e As Object)
        Dim SpreadObj = sprList.Sheets("조회")

        Dim nextColumnIndex = -1
        ' Scans from the right for the last visible column. For example, with columns 0 to 9 and
        ' columns 8 and 9 hidden, nextColumnIndex becomes 7.
        For i As Integer = SpreadObj.ColumnCount - 1 To 0 Step -1
            If Not SpreadObj.Columns(i).Visible Then
                Continue For
            End If
            nextColumnIndex = i
            Exit For
        Next
        Dim GotoFirstColumnAndNextRowOrNothing =
            Sub()
                ' On the last row nothing happens. Otherwise the cursor goes to the "혈압(고)" column
                ' of the next row and the view scrolls back to column 0.
                If SpreadObj.ActiveRowIndex < SpreadObj.RowCount - 1 Then
                    SpreadObj.SetActiveCell(SpreadObj.ActiveRowIndex + 1, SpreadObj.Columns("혈압(고)").Index)
                    sprList.SetViewportLeftColumn(0, 0)
                End If
            End Sub

        Dim MoveToNextColumnOrNothing = Sub()
                                            ' Skips hidden columns and stops at the last visible
                                            ' one, so Enter never lands on a hidden cell.
                                            For i As Integer = SpreadObj.ActiveColumnIndex + 1 To nextColumnIndex
                                                If SpreadObj.Columns(i).Visible = True Then
                                                    SpreadObj.SetActiveCell(SpreadObj.ActiveRowIndex, i)
                                                    Exit For
                                                End If
                                            Next
                                        End Sub

        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                If SpreadObj.ActiveColumnIndex = nextColumnIndex Then
                    GotoFirstColumnAndNextRowOrNothing()
                Else
                    MoveToNextColumnOrNothing()
                End If

            Case Windows.Forms.Keys.Right
                ' Right arrow is left to the grid except on the last visible column, where it is
                ' marked handled and wraps to the next row.
                If SpreadObj.ActiveColumnIndex <> nextColumnIndex Then
                    Exit Sub
                End If
                e.Handled = True
                GotoFirstColumnAndNextRowOrNothing()
        End Select
    End Sub
    Private Sub ClearSelectedCellValues()
        Dim editableColumns = GetValueColumns()

        ' Only cells in the value columns from GetValueColumns are blanked; fixed columns such as
        ' room or name in the selection are left untouched.
        For Each selCell As Cell In GetSelectionCells(sprList.Sheets("조회"))

            If editableColumns.Contains(selCell.Column.Index) Then
                selCell.Value = Nothing
            End If
        Next
    End Sub
    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        KeyEvent_NextFocus(e)
        If (e.KeyCode = Keys.Delete) Then
            ClearSelectedCellValues()
        End If
    End Sub
    Private Sub sprList_DialogKey(ByVal sender As Object, ByVal e As DialogKeyEventArgs) Handles sprList.DialogKey
        KeyEvent_NextFocus(e)
    End Sub

    Private Sub 삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 삭제.Click
        ClearSelectedCellValues()
    End Sub


    ''' <summary>
    ''' Order matters here: the saved column layout is applied first, then the column combo is built
    ''' from that layout's tags and visibility, then the slider is restored.
    ''' </summary>
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent()를 호출한 다음 초기화 코드를 추가하세요.
        SpreadColumnSetting()
        HangmokSettingLoad(True)

        SettingLoad()
    End Sub

    Private Sub SettingSave()

        Dim Setting As New My.MySettings

        Dim Values = cmbcHangSetting.SelectedValue()
        If Values Is Nothing Then
            Setting.vsColumns = Nothing
        Else
            ' The checked values are stored as one string joined by Chr(1) and split back by
            ' Get_SettingColumnList. Nothing is stored when no value is selected.
            Setting.vsColumns = Join(Values, Chr(1))
        End If

        Setting.Save()
    End Sub

    Private Function Get_SettingColumnList() As String()
        Dim Setting As New My.MySettings
        Dim Result As String()
        ' When no column list has been saved, Nothing is returned; HangmokSettingLoad then checks
        ' every item and leaves column visibility unchanged.
        If Setting.vsColumns = "" Then
            Result = Nothing
        Else
            Result = Split(Setting.vsColumns, Chr(1))
        End If

        Return Result
    End Function

    Private Sub SettingLoad()
        Dim Setting As New My.MySettings
        ' FormLoad is still False when this runs from the constructor, so the ValueChanged handler
        ' does not write the same value back.
        sliderHeight.Value = Setting.Vital_ListPrintHeight
        sliderHeight.Text = sliderHeight.Value
    End Sub

    Private Sub sliderHeight_ValueChanged(sender As Object, e As EventArgs) Handles sliderHeight.ValueChanged
        If FormLoad = False Then Exit Sub

        Dim Setting As New My.MySettings
        Setting.Vital_ListPrintHeight = sliderHeight.Value
        Setting.Save()

        sliderHeight.Text = sliderHeight.Value
    End Sub

    Private Sub HangmokSettingLoad(Optional ByVal ComboSetting As Boolean = False)
        Dim checkedList = Get_SettingColumnList()

        Dim DefaultColumn As Integer
        Dim orisheet As SheetView = sprList.Sheets(0)
        ' Only the first load fills the combo: a "전체" item followed by one item per column, using
        ' each column's Tag as both text and value.
        If ComboSetting Then
            cmbcHangSetting.Items.Add("전체", {"전체"})
        End If

        DefaultColumn = orisheet.Columns("혈압(고)").Index
        ' Covers every column from "혈압(고)" through "비고", inclusive, by index.
        For i As Integer = DefaultColumn To orisheet.Columns("비고").Index
            Dim StrColumn As String = orisheet.Columns(i).Tag.ToString
            If ComboSetting Then
                cmbcHangSetting.Items.Add(StrColumn, {StrColumn})
            End If

            If checkedList Is Nothing Then
                cmbcHangSetting.CheckList.SetItemChecked(cmbcHangSetting.Items.Count - 1, True)
                Continue For
            End If

            ' A column stays visible only if its Tag appears in the saved list.
            Dim hasColumn As Boolean = checkedList.Contains(StrColumn)
            orisheet.Columns(i).Visible = hasColumn
            cmbcHangSetting.CheckList.SetItemChecked(cmbcHangSetting.Items.Count - 1, hasColumn)
        Next i

        orisheet = Nothing
    End Sub

    Private Sub cmbcHangSetting_Set_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbcHangSetting.Set_SelectedIndexChanged
        If FormLoad = False Then Exit Sub

        With cmbcHangSetting.CheckList
            ' Checking "전체" works as a one-time command rather than a lasting state: it unchecks
            ' itself and checks every other item.
            If .SelectedIndex = 0 Then
                If .GetItemChecked(0) = True Then
                    .SetItemChecked(0, False)
                    For i As Integer = 1 To .Items.Count - 1
                        .SetItemChecked(i, True)
                    Next i
                End If
            End If
        End With

        ' Saving must come before reloading, because HangmokSettingLoad reads the column list back
        ' from settings.
        SettingSave()

        HangmokSettingLoad()

    End Sub

    Private Sub 열위치변경_Click(sender As Object, e As EventArgs) Handles 열위치변경.Click
        ' Opens the column editor for the grid, then reapplies the resulting layout.
        cls스프레드칼럼수정.FormLoad(sprList, Nothing)

        '적용
        SpreadColumnSetting()
    End Sub

    Private Sub SpreadColumnSetting()
        cls스프레드칼럼수정.SettingLoad(sprList, Nothing)
    End Sub

    Private Sub btnNewSave_Click(sender As Object, e As EventArgs) Handles btnNewSave.Click
        ' Runs mSave(True) through Transaction on myCon, so its database work shares one
        ' transaction.
        Transaction(myCon, Function() mSave(True))
    End Sub

End Class
