' Partial class code for the kardex form: its record types, the handlers for the two note history
' grids, and the embedded nurse record panel. Right-clicking a note row stores that row's
' KardexModel in the context menu's Tag, and the menu's copy, delete and print items read it back
' from there. Copying a note appends to a rich text box, as RTF when the note has RTF and as plain
' text otherwise. The nurse record panel depends on SetNurseCode having created frmNurseRecord and
' frmNuresCode, and on _kardexRecord holding the selected patient.
Option Strict Off
Option Explicit On

Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmKardex
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements ComPublic.IPublicMainBy

    ''' <summary>
    ''' Result row that keeps current values beside their earlier copies (prevValues, prevJungsang,
    ''' oacDate, oopDate), so a change can be detected by comparing the two.
    ''' </summary>
    Public Structure LaRec
        Dim Auto As Double
        Dim gdAuto As Double
        Dim chAuto As Double
        Dim jrAuto As Double
        Dim jyAuto As Double
        Dim Key As String
        Dim Dup As Integer
        Dim BarNO As String
        Dim ysCode As String
        Dim ysMyung As String
        Dim subCode As String
        Dim subMyung As String
        Dim chChk As String
        Dim Chk As String
        Dim Beginymd As String
        Dim Finishymd As String
        Dim Values As String
        Dim Jungsang As String
        Dim Chamgo As String
        Dim abNormal As String
        Dim Danwi As String
        Dim equipNO As Integer
        Dim EquipComputer As String
        Dim EquipLink As Integer
        Dim midCode As String
        Dim SampleType As String
        Dim Labs As String
        Dim LinkNO As String
        Dim BarType As String
        Dim USERNAME As String
        Dim maleHigh As String
        Dim maleLow As String
        Dim femaleHigh As String
        Dim femaleLow As String
        Dim childHigh As String
        Dim childLow As String
        Dim Sutak As String
        Dim Ilto As Double
        Dim Haesu As Integer
        Dim Chongto As Integer
        Dim Yongbup As String
        Dim chDup As Long
        Dim chDup1 As Long
        Dim chChamgo As String
        Dim chUser As String
        Dim mCodeGubun As String
        Dim Gumymd As String
        Dim blChk As String
        Dim Tester As String
        Dim normalRange As String
        Dim StatCode As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
        Dim DC As String
        Dim inDate As String
        Dim acDate As String
        Dim opDate As String
        Dim acUser As String
        Dim opUser As String
        Dim opDateString As String
        Dim acSign As String
        Dim opSign As String
        Dim acCert As String
        Dim opCert As String
        Dim Etc6 As String
        Dim Etc7 As String
        Dim Etc8 As String
        Dim Etc9 As String
        Dim Etc10 As String
        Dim Col2 As String
        Dim prevValues As String
        Dim prevJungsang As String
        Dim oacDate As String
        Dim oopDate As String
        Dim calTarget As String
        Dim autoCalculate As String
        Dim eGFRType As String

        ''' <summary>
        ''' VB string comparison treats Nothing as "", so a record whose Values and prevValues were
        ''' never set counts as unchanged.
        ''' </summary>
        Public ReadOnly Property IsValueChanged As Boolean
            Get
                Return Values <> prevValues
            End Get
        End Property

        ''' <summary>
        ''' True when the value, Jungsang, acDate or opDate differs from its stored earlier copy;
        ''' the other fields are not compared.
        ''' </summary>
        Public ReadOnly Property IsDataChanged As Boolean
            Get
                Return IsValueChanged OrElse Jungsang <> prevJungsang OrElse acDate <> oacDate OrElse opDate <> oopDate
            End Get
        End Property
    End Structure

    ''' <summary>
    ''' Adds only the Hanbang flag to ChModel2; the constructor passes the data reader straight to
    ''' the base class.
    ''' </summary>
    Public Class ChModel
        Inherits ChModel2

        Public Sub New(dr As IDataReader)
            MyBase.New(dr)
        End Sub

        Public Property Hanbang As Boolean
    End Class

    ''' <summary>
    ''' Patient context for the selected kardex row; _kardexRecord is passed field by field to the
    ''' nurse record form in btnNurseRecords_Click.
    ''' </summary>
    Friend Structure KardexRec
        Dim Saup As String
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Ibymd As String
        Dim Teymd As String
        Dim Ymd As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Nai As String
        Dim bsCode As String
        Dim Username As String
        Dim nShift As String
        Dim birthDay As String
    End Structure

    ''' <summary>
    ''' One saved kardex note (a row of kardex), kept in the Tag of the remark history grids.
    ''' </summary>
    Public Class KardexModel
        Public Property ymd As String = ""
        Public Property ibymd As String = ""
        Public Property shift As String = ""
        Public Property bigo As String = ""
        Public Property bigo2 As String = ""
        ''' <summary>
        ''' rtf and rtf2 take precedence over bigo and bigo2: the copy handlers in this class use
        ''' the plain text only when the matching rtf is empty.
        ''' </summary>
        Public Property rtf As String = ""
        Public Property rtf2 As String = ""
        Public Property history As String = ""
        Public Property username As String = ""
    End Class

    ''' <summary>
    ''' Each editable field has a prev* copy kept beside it, so a row can be compared against its
    ''' earlier state.
    ''' </summary>
    Private Structure blRecord
        Dim prevChk As String
        Dim Chk As String
        Dim Gubun As String
        Dim Name As String
        Dim bGubun As String
        Dim bName As String
        Dim Calory As String
        Dim inUser As String
        Dim Memo As String
        Dim Cancel As String
        Dim caUser As String
        Dim Changed As String
        Dim prevGubun As String
        Dim prevName As String
        Dim prevBGubun As String
        Dim prevBName As String
        Dim prevCalory As String
        Dim prevMemo As String
        Dim prevChange As String
        Dim reInsert As Boolean
        Dim oTime As String
    End Structure

    Private Sub tabData2_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles tabData2.SelectedTabChanged

        ' The sheet index tracks the tab index, so the sheets of sprData2 must be in the same
        ' order as the tabs. The sync runs before the load check, so sheets still follow the tabs
        ' during form load, but no data is fetched then.
        sprData2.ActiveSheetIndex = tabData2.SelectedTabIndex

        If FormLoadChk = False Then
            Exit Sub
        End If

        ' The PRN not-ended filter is shown only on the PRN tab. Its CheckedChanged handler
        ' reloads the data as well.
        If tabData2.SelectedTab.Name = tabiPRN처방.Name Then
            chkPRNNotEnd.Visible = True
        Else
            chkPRNNotEnd.Visible = False
        End If

        DataLoad2()
    End Sub
    Private Sub sprRecord_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprRecord.ActiveSheetChanged
        If FormLoadChk = False Then Exit Sub

        RecordLoad()
    End Sub
    Private Sub sprKardex2_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKardex2.CellClick
        If e.ColumnHeader = True Then Exit Sub

        ' The active cell is moved to the clicked row so the row the menu acts on is highlighted.
        ' The row's KardexModel, kept in the Tag of column 0, is passed to the menu through
        ' ctmsBigo2.Tag.
        If e.Button = MouseButtons.Right Then
            With sprKardex2.ActiveSheet
                .SetActiveCell(e.Row, e.Column)

                Dim mdl = DirectCast(.Cells(e.Row, 0).Tag, KardexModel)

                ctmsBigo2.Tag = mdl
                ctmsBigo2.Show(Cursor.Position)
            End With
        End If
    End Sub
    Private Sub sprKardex2_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKardex2.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub

        With sprKardex2.ActiveSheet
            ' Double-clicking appends the note to txtBigo2 and keeps the text already there, using
            ' the same RTF-or-text choice as CopyBigo.
            Dim mdl = DirectCast(.Cells(e.Row, 0).Tag, KardexModel)
            If mdl.rtf2 = "" Then
                CopyText(txtBigo2, mdl.bigo2)
            Else
                CopyRtf(txtBigo2, mdl.rtf2)
            End If


        End With

    End Sub
    Private Sub sprKardex_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKardex.CellClick
        If e.ColumnHeader = True Then Exit Sub

        If e.Button = MouseButtons.Right Then
            With sprKardex.ActiveSheet
                .SetActiveCell(e.Row, e.Column)

                ' Same Tag handoff as sprKardex2, but through ctmsBigo, which the non-2 menu items
                ' read.
                Dim mdl = DirectCast(.Cells(e.Row, 0).Tag, KardexModel)

                ctmsBigo.Tag = mdl
                ctmsBigo.Show(Cursor.Position)
            End With
        End If
    End Sub
    Private Sub sprKardex_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprKardex.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub

        With sprKardex.ActiveSheet
            Dim mdl = DirectCast(.Cells(e.Row, 0).Tag, KardexModel)
            If mdl.rtf = "" Then
                CopyText(txtBigo, mdl.bigo)
            Else
                CopyRtf(txtBigo, mdl.rtf)
            End If
        End With

    End Sub
    Private Sub 비고삭제2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 비고삭제2ToolStripMenuItem.Click
        Dim mdl = DirectCast(ctmsBigo2.Tag, KardexModel)
        ' The note to delete is identified only by its ymd and ibymd, taken from the model stored
        ' by the right-click.
        KardexDelete(mdl.ymd, mdl.ibymd)
    End Sub
    Private Sub tsmiCopy비고2_Click(sender As Object, e As EventArgs) Handles tsmiCopy비고2.Click
        ' True selects ctmsBigo2.Tag as the source, so these two items copy the sprKardex2 note.
        CopyBigo(txtBigo2, True)
    End Sub
    Private Sub tsmiCopy과거력2_Click(sender As Object, e As EventArgs) Handles tsmiCopy과거력2.Click
        CopyBigo(txtHistory, True)
    End Sub
    ''' <summary>
    ''' Same logic as the True branch of CopyBigo.
    ''' </summary>
    Private Sub CopyBigo2(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx)
        Dim mdl = DirectCast(ctmsBigo2.Tag, KardexModel)

        If mdl.rtf2 = "" Then
            CopyText(richTextBox, mdl.bigo2)
        Else
            CopyRtf(richTextBox, mdl.rtf2)
        End If
    End Sub
    Private Sub tsmi비고출력2_Click(sender As Object, e As EventArgs) Handles tsmi비고출력2.Click
        Dim column = sprKardex2.Sheets(0).Columns("비고")
        Dim oldWidth = column.Width
        ' The 비고 column is widened to 750 only while printing, and its width is restored
        ' afterwards, so the screen layout is unchanged.
        column.Width = 750
        ' The header's date range is taken from sprKardex2's own note list, not from sprKardex.
        Dim range = GetKardexDateRange(sprKardex2)
        clsSpreadPrint.EasyPrint(sprKardex2, sprKardex2.ActiveSheetIndex, "비고2 과거력 출력", "", $"출력 기간: {range.DateFrom:yyyy-MM-dd} ~ {range.DateTo:yyyy-MM-dd}", "", FarPoint.Win.Spread.PrintOrientation.Auto, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Hide, False, False)
        column.Width = oldWidth
    End Sub
    Private Sub tsmi비고엑셀저장2_Click(sender As Object, e As EventArgs) Handles tsmi비고엑셀저장2.Click
        modComSpread.SaveExcel("비고2 과거력", sprKardex2, True)
    End Sub
    Private Sub 비고삭제ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 비고삭제ToolStripMenuItem.Click
        Dim mdl = DirectCast(ctmsBigo.Tag, KardexModel)
        KardexDelete(mdl.ymd, mdl.ibymd)
    End Sub
    Private Sub tsmiCopy비고_Click(sender As Object, e As EventArgs) Handles tsmiCopy비고.Click
        CopyBigo(txtBigo)
    End Sub
    Private Sub tsmiCopy과거력_Click(sender As Object, e As EventArgs) Handles tsmiCopy과거력.Click
        CopyBigo(txtHistory)
    End Sub
    ''' <summary>
    ''' Bigo2Bool selects which menu Tag supplies the note: ctmsBigo for the sprKardex grid when
    ''' False, ctmsBigo2 for the sprKardex2 grid when True.
    ''' </summary>
    Private Sub CopyBigo(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, Optional Bigo2Bool As Boolean = False)
        If Bigo2Bool = False Then
            Dim mdl = DirectCast(ctmsBigo.Tag, KardexModel)
            If mdl.rtf = "" Then
                CopyText(richTextBox, mdl.bigo)
            Else
                CopyRtf(richTextBox, mdl.rtf)
            End If
        Else
            Dim mdl = DirectCast(ctmsBigo2.Tag, KardexModel)
            If mdl.rtf2 = "" Then
                CopyText(richTextBox, mdl.bigo2)
            Else
                CopyRtf(richTextBox, mdl.rtf2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Plain text is appended as text on a new line, not through RTF, which does not carry Korean
    ''' text under Mono.
    ''' </summary>
    Private Sub CopyText(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, text As String)
        ' A line feed is added only when the box already holds non-blank text, so the first copied
        ' note does not start with an empty line.
        If richTextBox.Text?.Trim() <> "" Then richTextBox.AppendText(vbLf)
        richTextBox.AppendText(text)
    End Sub
    Private Sub CopyRtf(richTextBox As DevComponents.DotNetBar.Controls.RichTextBoxEx, rtf As String)
        ' The merge happens in a temporary plain RichTextBox, which the Using block disposes, and
        ' the finished RTF is then assigned to the target box in a single step.
        Using rtb As New RichTextBox
            rtb.Rtf = richTextBox.Rtf

            ' When the target already has text, the RTF from CsString.GetRtf("") is inserted at
            ' the end before the note is added.
            If richTextBox.Text?.Trim() <> "" Then
                rtb.SelectionStart = rtb.Text.Length
                rtb.SelectedRtf = CsString.GetRtf("")
            End If

            rtb.SelectionStart = rtb.Text.Length
            rtb.SelectedRtf = rtf
            Dim par = "\par"
            ' Only the last \par in the combined RTF is removed, so the result does not end with a
            ' paragraph mark. Example: with "\par" at index 40, Left keeps characters 0–39, and
            ' Mid starts at 1-based position 45, which is index 44, just after the four-character
            ' token.
            Dim le = rtb.Rtf.LastIndexOf(par)
            richTextBox.Rtf = Microsoft.VisualBasic.Left(rtb.Rtf, le) & Mid(rtb.Rtf, le + par.Length + 1)
        End Using
    End Sub

    ''' <summary>
    ''' The dates of the given note grid (sprKardex when none is given). When the sheet Tag holds
    ''' no list, the function returns the default tuple with both dates Nothing. ymd values are compared as strings, which keeps date order only while they share
    ''' one fixed-width digit format.
    ''' </summary>
    Public Function GetKardexDateRange(Optional spread As FarPoint.Win.Spread.FpSpread = Nothing) As (DateFrom As String, DateTo As String)
        Dim ksheet = DirectCast(If(spread, sprKardex).Sheets(0).Tag, List(Of KardexModel))
        If ksheet IsNot Nothing Then
            ' Min and Max compare the ymd strings, and modCommon.getDate then converts each end of
            ' the range with Date.MinValue as its fallback.
            Dim list = ksheet.Select(Function(x) x.ymd)
            Return (CStr(modCommon.getDate(list.Min, Date.MinValue)), CStr(modCommon.getDate(list.Max, Date.MinValue)))
        End If
    End Function

    Private Sub tsmi비고출력_Click(sender As Object, e As EventArgs) Handles tsmi비고출력.Click
        Dim column = sprKardex.Sheets(0).Columns("비고")
        Dim oldWidth = column.Width
        ' Same temporary widening as the 비고2 print, here for sprKardex.
        column.Width = 750
        Dim range = GetKardexDateRange()
        clsSpreadPrint.EasyPrint(sprKardex, sprKardex.ActiveSheetIndex, "비고 과거력 출력", "", $"출력 기간: {range.DateFrom:yyyy-MM-dd} ~ {range.DateTo:yyyy-MM-dd}", "", FarPoint.Win.Spread.PrintOrientation.Auto, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Hide, False, False)
        column.Width = oldWidth

    End Sub
    Private Sub tsmi비고엑셀저장_Click(sender As Object, e As EventArgs) Handles tsmi비고엑셀저장.Click
        modComSpread.SaveExcel("비고 과거력", sprKardex, True)
    End Sub
    Public Sub LoadChartFromList(chart As String)
        If String.IsNullOrWhiteSpace(chart) Then Exit Sub

        ' GetRowByChart gives -1 for a chart that is not in the list, and in that case no row is
        ' opened.
        Dim toLoadRowIndex = GetRowByChart(chart)

        If toLoadRowIndex <> -1 Then
            kardexClick(toLoadRowIndex)
        End If
    End Sub

    Private Sub btnSearch2_Click(sender As Object, e As EventArgs) Handles btnSearch2.Click
        DataLoad2()
    End Sub

    Private Sub seSearchDays_EditValueChanged(sender As Object, e As EventArgs) Handles seSearchDays.EditValueChanged
        If FormLoadChk = False Then Exit Sub
        ' Each change is saved at once under SEARCH_DAYS_KEY. Changes made before FormLoadChk is
        ' set are ignored, so LoadSettings writing the editor does not save the value back.
        Dim days = CInt(seSearchDays.EditValue)
        SettingsBase(Of Integer).SetValue(SEARCH_DAYS_KEY, days)
    End Sub
    Private Sub LoadSettings()
        Dim days = SettingsBase(Of Integer).GetValue(SEARCH_DAYS_KEY)
        ' A stored value of 0 or less, for example 0, is shown as 1, so the editor never starts
        ' below one day.
        seSearchDays.EditValue = If(days <= 0, 1, days)
    End Sub

    Private Sub SetNurseCode()

        Dim mIBgubun As String
        ' Only the first character of GanhoGubun is used, and Val turns it into the number both
        ' nurse forms receive. Val gives 0 for an empty or non-numeric start.
        mIBgubun = Microsoft.VisualBasic.Left(wsRec.GanhoGubun, 1)
        frmNurseRecord = New ComPublic.frmNurseRecords(Val(mIBgubun))

        ' The code form is hosted inside the flyout as a control. TopLevel must be False before a
        ' Form can be added to another control's Controls collection.
        frmNuresCode = New ComPublic.frmNurseCode(Val(mIBgubun), False)
        frmNuresCode.Dock = DockStyle.Fill
        frmNuresCode.TopLevel = False
        frmNuresCode.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        frmNuresCode.Dock = DockStyle.Fill
        frmNuresCode.Public_Main = Me
        frmNuresCode.Show()
        Me.NurseRecordBundleFlyout.Controls.Add(frmNuresCode)

    End Sub
    ''' <summary>
    ''' IPublicMainBy callback: the code form calls back through Public_Main, and the chosen code is
    ''' forwarded to the nurse record form.
    ''' </summary>
    Public Sub Read_Nurse(chk As String, nurseString1 As String, nurseString2 As String) Implements ComPublic.IPublicMainBy.Read_Nurse
        frmNurseRecord.CodeRecord2(chk, nurseString1, nurseString2)
    End Sub
    ''' <summary>
    ''' This form never takes history into nurse records; it always answers False.
    ''' </summary>
    Public Function Read_HistoryToNurse(ddR As cspCalculateStructure.clsCalculateStructure.ddRecord) As Boolean Implements ComPublic.IPublicMainBy.Read_HistoryToNurse
        Return False
    End Function

    Public Sub Read_Nurse(chk As String, nurseString As String) Implements ComPublic.IPublicMainBy.Read_Nurse
        frmNurseRecord.CodeRecord(chk, nurseString)
    End Sub
    Private Sub btnNRbundle_Click(sender As Object, e As EventArgs) Handles btnNRbundle.Click
        frmNurseRecord.CC_Kicho()
    End Sub

    Private Sub btnExitNR_Click(sender As Object, e As EventArgs) Handles btnExitNR.Click
        ' 데이터를 다시 불러옴
        frmNurseRecord.mSearch()
        ' Reloads the nurse record form and this form's nurse record view before hiding the
        ' panels, so edits show on return.
        Read_NurseRecord(_kardexRecord)
        fpnlNurseRecord.Visible = False
        NurseRecordBundleFlyout.Visible = False
    End Sub

    Private Sub btnNRsave_Click(sender As Object, e As EventArgs) Handles btnNRsave.Click
        ' Reloading happens only when mSave reports success; after a failed save the screen is
        ' left as it is.
        If frmNurseRecord.mSave(False) Then
            frmNurseRecord.mSearch()
            Read_NurseRecord(_kardexRecord)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub btnNRdel_Click(sender As Object, e As EventArgs) Handles btnNRdel.Click
        frmNurseRecord.mDelete()
    End Sub

    Private Sub Splitter8_SplitterMoving(sender As Object, e As SplitterEventArgs) Handles Splitter8.SplitterMoving
        'splitter moving event
        Dim rw_Left_W = 689
        Dim SplitW = 2
        Dim rw_TotalW = fpnlNurseRecord.Width ' Width Total

        If rw_TotalW - (e.SplitX + SplitW) < rw_Left_W Then
            e.SplitX = rw_TotalW - (rw_Left_W + SplitW)
        End If
    End Sub
    Private Sub btnNurseRecords_Click(sender As Object, e As EventArgs) Handles btnNurseRecords.Click

        ' An empty Chart means no patient is selected; the panel needs the patient fields passed
        ' below.
        If _kardexRecord.Chart = "" Then
            Msg("환자를 먼저 선택해주세요!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If


        ' Hiding and then showing the panel again re-shows it with the new size and position. It
        ' is placed at the form's right edge with a 16 px margin.
        fpnlNurseRecord.Visible = False

        fpnlNurseRecord.Visible = True
        fpnlNurseRecord.Size = New Size(1264, 485)
        fpnlNurseRecord.Left = Me.Width - fpnlNurseRecord.Width - 16

        frmNuresCode.Public_Main = Me
        frmNuresCode.nurseSoLoad(False, "", "")

        NurseRecordBundleFlyout.Visible = True

        NurseRecordPanel.Size = New Size(fpnlNurseRecord.Width, 485)

        Dim mIBgubun As String
        mIBgubun = Microsoft.VisualBasic.Left(wsRec.GanhoGubun, 1)

        ' The right panel is never narrower than 689, which matches the minimum the splitter
        ' handler enforces.
        If sprRecord.Width > 689 Then
            pnlNRRight.Size = New Size(sprRecord.Width, 441)
        Else
            pnlNRRight.Size = New Size(689, 441)
        End If

        NurseRecordPanel.Controls.Add(frmNurseRecord)
        frmNurseRecord.Dock = DockStyle.Fill

        ' Ymd is taken from the date picker right before it is passed on, so the nurse record
        ' opens on the date currently selected.
        _kardexRecord.Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        Dim Juminno = wjJuminSeek(_kardexRecord.Chart, "")

        frmNurseRecord.Environment_Setting(False, mUsrR, EMRSIGN, EMRSignFile, EMRSignAuto _
                                       , cmbShift, _kardexRecord.Saup, "1", _kardexRecord.Chart _
                                       , _kardexRecord.Suname, _kardexRecord.Yuhyung, _kardexRecord.Ymd _
                                       , _kardexRecord.Jinchal, _kardexRecord.Sex, _kardexRecord.Nai, _kardexRecord.Ibymd _
                                       , _kardexRecord.Teymd, _kardexRecord.bsCode, Juminno, Nothing)

        frmNurseRecord.Public_Main = Me
        frmNurseRecord.mSearch()
    End Sub

    Private Sub btnNstprHM_Click(sender As Object, e As EventArgs) Handles btnNstprHM.Click
        Using form As New frmNstrpHMChoice
            form.ShowDialog()
        End Using
        ' The data is reloaded after the dialog closes, whatever the user chose in it.
        ntprLoad(_kardexRecord)
    End Sub

    Private Sub chkPRNNotEnd_CheckedChanged(sender As Object, e As EventArgs) Handles chkPRNNotEnd.CheckedChanged
        DataLoad2()
    End Sub
    Private Sub sprSK_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprSK.TextTipFetch
        e.View.TextTipAppearance.Font = New Font("돋움", 10)
        e.View.TextTipAppearance.BackColor = Color.White
        e.View.TextTipAppearance.ForeColor = Color.Black
        Dim s As String
        ' The tip shows the full 상병명칭 of the hovered row.
        s = Trim(modComSpread.CellX(sprSK.ActiveSheet, e.Row, "상병명칭").Value)
        e.TipText = s
        e.ShowTip = True
    End Sub
    Private Sub sprData2_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprData2.TextTipFetch
        e.View.TextTipAppearance.Font = New Font("돋움", 10)
        e.View.TextTipAppearance.BackColor = Color.White
        e.View.TextTipAppearance.ForeColor = Color.Black
        Dim s As String
        ' Same tip as sprSK, here showing the row's 명칭 column.
        s = Trim(modComSpread.CellX(sprData2.ActiveSheet, e.Row, "명칭").Value)
        e.TipText = s
        e.ShowTip = True
    End Sub

    Private Sub com_bydong_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong.SelectedValueChanged
        ' Events fired while the form is still loading are ignored. After that, com_bydong2 is
        ' refilled from the selected value before the list is refreshed.
        If Not loadingEnd Then Exit Sub ' 폼로드가 완료 안된경우 종료
        MCombox_Bsbase_sub(com_bydong2, com_bydong.SelectedValue)
        ibwonList()
    End Sub
    Private Sub com_bydong2_SelectedValueChanged(sender As Object, e As EventArgs) Handles com_bydong2.SelectedValueChanged
        If Not loadingEnd Then Exit Sub ' 폼로드가 완료 안된경우 종료
        ibwonList()
    End Sub

End Class
