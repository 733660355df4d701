' NtpCode → frmNtpCode: list and page, open, search, save, delete and cancel treatment-code sections; drug lookup.
Imports cspModCommon
Imports lannoLia

''' <summary>
''' The constructor and Dispose both delete every ntpcode section whose code starts with 'N'. xUnit
''' runs both around each test, so each test starts and ends without such sections.
''' </summary>
Public Class NtpCodeTests
    Implements IDisposable

    ''' <summary>
    ''' Drops the first three characters of NewChart and prefixes 'N', so every section a test
    ''' creates falls under the cleanup's LIKE 'N%'.
    ''' </summary>
    Private ReadOnly sec As String = "N" & NewChart().Substring(3)

    Public Sub New()
        Sql("DELETE FROM cs2002.ntpcode WHERE ntpc_section LIKE 'N%'")
        ' Sixty drug codes of the kinds the drug list shows (hcode 04..12, yakgu 1), and one it leaves out.
        Sql("INSERT IGNORE INTO cs2002.yj (ys_code, ys_hcode, jk_kormyung, ys_yakgu) SELECT CONCAT('NTP', LPAD(seq, 3, '0')), '04', CONCAT('처치약', seq), '1' FROM cs2002.seq_1_to_60")
        ' hcode '03' lies outside the list's range (above '03', below '13'), so NTP000 must never
        ' appear on the drug sheet.
        Sql("INSERT IGNORE INTO cs2002.yj (ys_code, ys_hcode, jk_kormyung, ys_yakgu) VALUES ('NTP000', '03', '경구약', '1')")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Sql("DELETE FROM cs2002.ntpcode WHERE ntpc_section LIKE 'N%'")
    End Sub

    ''' <summary>
    ''' Each row string is code|name|feedback|yscode|ysname|etc1 and needs all six parts. For
    ''' example, "B1|소독|0|||" splits into B1, 소독, 0 and three empty strings. ntpc_dup numbers the
    ''' rows 1, 2, 3 in argument order.
    ''' </summary>
    Private Sub Section(code As String, name As String, ParamArray rows As String())
        For i = 0 To rows.Length - 1
            Dim p = rows(i).Split("|"c)
            Sql("INSERT INTO cs2002.ntpcode (ntpc_section, ntpc_dup, ntpc_sectionname, ntpc_code, ntpc_myung, ntpc_feedback, ntpc_yscode, ntpc_ysmyung, ntpc_etc1) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)",
                code, i + 1, name, p(0), p(1), p(2), p(3), p(4), p(5))
        Next
    End Sub

    Private Function Saved(code As String) As String
        ' Reads a section back in dup order as
        ' dup|sectionname|code|myung|feedback|yscode|etc1|username; ntpc_ysmyung is not part of
        ' it. The result is an empty string when the section has no rows.
        Return Convert.ToString(Scalar("SELECT GROUP_CONCAT(CONCAT_WS('|', ntpc_dup, ntpc_sectionname, ntpc_code, ntpc_myung, ntpc_feedback, ntpc_yscode, ntpc_etc1, ntpc_username) ORDER BY ntpc_dup SEPARATOR ' / ') FROM cs2002.ntpcode WHERE ntpc_section = @p0", code))
    End Function

    Private Function Sections(f As frmNtpCode) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_mNtpcode.Sheets(0)
                      ' Each master-list row comes back as its code and name separated by one
                      ' space, the form the tests search for.
                      Return Enumerable.Range(0, sv.RowCount).Select(Function(r) sv.Cells(r, 0).Text & " " & sv.Cells(r, 1).Text).ToList()
                  End Function)
    End Function

    Private Function Grid(f As frmNtpCode) As List(Of String)
        Return Ui(Function()
                      Dim sv = f.spr_sNtpcode.Sheets(0)
                      ' Reads the detail sheet down to its last row holding data; with none,
                      ' GetLastNonEmptyRow gives -1 and the list is empty. Value & "" turns
                      ' Nothing into "" and the feedback check box into "True" or "False".
                      Return Enumerable.Range(0, sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1).Select(Function(r) String.Join("|", Enumerable.Range(0, 6).Select(Function(c) sv.Cells(r, c).Value & ""))).ToList()
                  End Function)
    End Function

    Private Function OpenSection(code As String) As frmNtpCode
        Dim f = Open(Of frmNtpCode)("NtpCode")
        ' Matching on the code plus a space picks that exact section, not another code that merely
        ' starts with it. The double click on column 0 then loads it into the detail grid.
        ClickCell(f.spr_mNtpcode, Sections(f).FindIndex(Function(s) s.StartsWith(code & " ")), 0, twice:=True)
        Return f
    End Function

    Private Sub Press(b As DevComponents.DotNetBar.ButtonItem)
        ' RaiseClick fires the DotNetBar item's click on the UI thread. Pump(100) then lets the
        ' handlers and any refresh finish before the test reads the form.
        Ui(Sub() b.RaiseClick())
        Pump(100)
    End Sub

    Private Sub Key(c As Control, k As Keys)
        ' Calls the control's protected OnKeyDown through reflection, so its key handling runs
        ' without focus or a real keystroke.
        Ui(Sub() c.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)}))
        Pump(100)
    End Sub

    <Fact>
    Public Sub ListsTheSectionsAndPagesTheDrugList50AtATime()
        ' Section B is inserted before A, yet the list shows A first, so the section list is
        ' sorted by code.
        Section(sec & "B", "혈당", "A1|측정|0|||")
        Section(sec & "A", "드레싱", "B1|소독|0|||", "B2|교환|0|||")
        Dim f = Open(Of frmNtpCode)("NtpCode")
        Assert.Equal({sec & "A 드레싱", sec & "B 혈당"}, Sections(f).Where(Function(s) s.StartsWith(sec)))
        ' Counts the drugs with the same filter as the list, so the expected page size also holds
        ' when fewer than 100 such codes exist.
        Dim total = Convert.ToInt32(Scalar("SELECT COUNT(*) FROM cs2002.yj WHERE ys_hcode > '03' AND ys_hcode < '13' AND ys_yakgu = '1' AND LEFT(ys_code, 3) <> 'ZZZ'"))
        Dim drugs = Function() Ui(Function() Enumerable.Range(0, f.spr_mNtpcode.Sheets(1).RowCount).Select(Function(r) f.spr_mNtpcode.Sheets(1).Cells(r, 0).Text).ToList())
        Assert.Equal(50, drugs().Count)
        Assert.DoesNotContain("NTP000", drugs())
        Ui(Sub() f.tabSeek.SelectedTabIndex = 1)
        ' The search box's button on the drug tab loads the next page. The count of min(100,
        ' total), ordinal order and no duplicates show the second page is appended after the first
        ' without overlap.
        Ui(Sub() f.txt_SearchCode.PerformButtonCustomClick())
        Dim paged = drugs()
        Assert.Equal(Math.Min(100, total), paged.Count)
        Assert.Equal(paged.OrderBy(Function(c) c, StringComparer.Ordinal), paged)
        Assert.Equal(paged.Count, paged.Distinct().Count())
    End Sub

    <Fact>
    Public Sub DoubleClickOpensTheSectionInItsOrder()
        Section(sec, "드레싱", "B1|소독|0|||", "B2|교환|1|NTP001|처치약1|2", "B3|제거|0|||")
        Dim f = OpenSection(sec)
        Assert.Equal(sec & "|드레싱", Ui(Function() f.txtSection.Text & "|" & f.txtSectionMyung.Text))
        ' Rows come back in ntpc_dup order, with feedback 0 and 1 shown as unchecked and checked.
        Assert.Equal({"B1|소독|False|||", "B2|교환|True|NTP001|처치약1|2", "B3|제거|False|||"}, Grid(f))
    End Sub

    <Fact>
    Public Sub SearchMovesToTheMatchingRowOfTheListOnScreen()
        Section(sec & "A", "드레싱", "B1|소독|0|||")
        Section(sec & "B", "혈당측정", "A1|측정|0|||")
        Dim f = Open(Of frmNtpCode)("NtpCode")
        Dim row = Sections(f).IndexOf(sec & "B 혈당측정")
        Ui(Sub() f.txt_SearchCode.Text = "혈당측정")
        ' Enter on the search box with a name moves the active row of the section list to the
        ' matching section.
        Key(f.txt_SearchCode, Keys.Enter)
        Assert.Equal(row, Ui(Function() f.spr_mNtpcode.Sheets(0).ActiveRowIndex))
        ' By code, on the section list too (not on the drug sheet).
        Ui(Sub()
               ' Moving back to row 0 first means the second Enter has to move the row again.
               ' Search type 1 then matches by section code.
               f.spr_mNtpcode.Sheets(0).SetActiveCell(0, 0)
               f.com_SearchGubun.SelectedIndex = 1
               f.txt_SearchCode.Text = sec & "B"
           End Sub)
        Key(f.txt_SearchCode, Keys.Enter)
        Assert.Equal(row, Ui(Function() f.spr_mNtpcode.Sheets(0).ActiveRowIndex))
    End Sub

    <Fact>
    Public Sub TheSearchButtonFiltersTheSections()
        Section(sec & "A", "드레싱", "B1|소독|0|||")
        Section(sec & "B", "혈당측정", "A1|측정|0|||")
        Dim f = Open(Of frmNtpCode)("NtpCode")
        Dim search = Sub(text As String)
                         Ui(Sub()
                                f.txt_SearchCode.Text = text
                                f.txt_SearchCode.PerformButtonCustomClick()
                            End Sub)
                     End Sub
        ' A partial name is enough: the button search keeps only the sections whose names contain
        ' the text.
        search("혈당측")
        Assert.Contains(sec & "B 혈당측정", Sections(f))
        Assert.DoesNotContain(sec & "A 드레싱", Sections(f))
    End Sub

    <Fact>
    Public Sub SaveReplacesTheSectionRowsInGridOrder()
        Section(sec, "드레싱", "B1|소독|0|||", "B2|교환|1|NTP001|처치약1|2", "B3|제거|0|||")
        Dim f = OpenSection(sec)
        Ui(Sub()
               With f.spr_sNtpcode.Sheets(0)
                   .Cells(0, 1).Value = "소독 변경"
                   ' Removing B3 leaves rows 2 and 3 blank before the new B9 row at index 4.
                   ' Setting column 5 fills ntpc_etc1.
                   .RemoveRows(2, 1)
                   .Cells(4, 0).Value = "B9"
                   .Cells(4, 1).Value = "추가"
                   .Cells(4, 5).Value = "1"
               End With
           End Sub)
        Press(f.btn_mSave)
        ' Blank rows are skipped and the saved rows are renumbered 1, 2, 3 in grid order. Every
        ' row takes the section name and the current user's ID, and B9's unset feedback is saved
        ' as 0. Afterwards the detail grid is emptied.
        Assert.Equal($"1|드레싱|B1|소독 변경|0|||{CurrentUser.ID} / 2|드레싱|B2|교환|1|NTP001|2|{CurrentUser.ID} / 3|드레싱|B9|추가|0||1|{CurrentUser.ID}", Saved(sec))
        Assert.Empty(Grid(f))
    End Sub

    <Fact>
    Public Sub ANewSectionWithNoRowsIsKeptListed()
        Dim f = Open(Of frmNtpCode)("NtpCode")
        Ui(Sub()
               f.txtSection.Text = sec
               f.txtSectionMyung.Text = "빈구분"
           End Sub)
        Press(f.btn_mSave)
        ' A section with no rows is saved as one placeholder row with dup 1, an empty code and
        ' name, and feedback 0, which keeps the section on the list.
        Assert.Equal($"1|빈구분|||0|||{CurrentUser.ID}", Saved(sec))
        Assert.Contains(sec & " 빈구분", Sections(f))
    End Sub

    <Fact>
    Public Sub ASaveIsRefusedWithoutTheRightOrForAnIncompleteRow()
        Section(sec, "드레싱", "B1|소독|0|||", "B2|교환|0|||")
        Dim before = Saved(sec)
        Dim f = OpenSection(sec)
        Ui(Sub() f.mUsrR.aInsert = "0")
        Press(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("`입력`권한이 없습니다"))
        Assert.Equal(before, Saved(sec))
        Ui(Sub()
               f.mUsrR.aInsert = "1"
               ' Checking feedback on a row without a drug code makes the save refuse.
               f.spr_sNtpcode.Sheets(0).Cells(1, 2).Value = True
           End Sub)
        Press(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("약수가 코드를 입력해야 합니다"))
        Assert.Equal(before, Saved(sec))
        Ui(Sub()
               f.spr_sNtpcode.Sheets(0).Cells(1, 2).Value = False
               ' With feedback unchecked again, an empty treatment name is refused. Each refusal
               ' leaves the stored rows exactly as before.
               f.spr_sNtpcode.Sheets(0).Cells(1, 1).Value = ""
           End Sub)
        Press(f.btn_mSave)
        Assert.Contains(Messages, Function(m) m.Contains("시행명칭을 입력하세요"))
        Assert.Equal(before, Saved(sec))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSectionAndNeedsTheDeleteRight()
        Section(sec, "드레싱", "B1|소독|0|||", "B2|교환|0|||")
        Dim f = OpenSection(sec)
        Ui(Sub() f.mUsrR.aDelete = "0")
        Press(f.btn_mDelete)
        Assert.Contains(Messages, Function(m) m.Contains("`삭제`권한이 없습니다"))
        ' Without the delete right the rows stay. With the right, every row of the section goes in
        ' one delete.
        Assert.NotEqual("", Saved(sec))
        Ui(Sub() f.mUsrR.aDelete = "1")
        Press(f.btn_mDelete)
        Assert.Equal("", Saved(sec))
    End Sub

    <Fact>
    Public Sub ATypedDrugCodeIsUpperCasedFromItsFirstKey()
        Section(sec, "드레싱", "B1|소독|1|||")
        Dim f = OpenSection(sec)
        Ui(Sub() f.spr_sNtpcode.Sheets(0).SetActiveCell(0, 3))
        For Each c In "drg010"
            ' Feeds the letters one at a time through the protected OnKeyPress, starting at the
            ' drug code cell. The first key opens the cell's editor, which Single expects as the
            ' spread's only TextBox child.
            Ui(Sub() f.spr_sNtpcode.GetType().GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.spr_sNtpcode, {New KeyPressEventArgs(c)}))
        Next
        ' Enter on that editor commits the text. The lower-case input is stored upper-cased.
        Key(Ui(Function() f.spr_sNtpcode.Controls.OfType(Of TextBox)().Single()), Keys.Enter)
        Assert.Equal("DRG010", Ui(Function() f.spr_sNtpcode.Sheets(0).Cells(0, 3).Text))
    End Sub

    <Fact>
    Public Sub EnterOnADrugCodeLooksUpItsNameAndTheKeysMoveAddAndRemoveRows()
        Dim f = Open(Of frmNtpCode)("NtpCode")
        Dim sv = Ui(Function() f.spr_sNtpcode.Sheets(0))
        Ui(Sub()
               f.spr_sNtpcode.Focus()
               sv.Cells(0, 0).Value = "B1"
               sv.Cells(0, 1).Value = "소독"
               sv.Cells(0, 3).Value = "ntp002"
               sv.SetActiveCell(0, 3)
           End Sub)
        ' The code was typed in lower case and is still found. Its name, 처치약2 from the seeded
        ' NTP002, fills column 4, and the cursor jumps to column 5.
        Key(f.spr_sNtpcode, Keys.Enter)
        Assert.Equal("처치약2|5", Ui(Function() sv.Cells(0, 4).Text & "|" & sv.ActiveColumnIndex))
        Ui(Sub()
               sv.Cells(0, 3).Value = "XX999"
               sv.SetActiveCell(0, 3)
           End Sub)
        ' An unknown code shows a message, leaves the name cell empty and keeps the cursor on the
        ' code column (3).
        Key(f.spr_sNtpcode, Keys.Enter)
        Assert.Contains(Messages, Function(m) m.Contains("코드(XX999)는 미등록 코드입니다"))
        Assert.Equal("|3", Ui(Function() sv.Cells(0, 4).Text & "|" & sv.ActiveColumnIndex))
        ' An unchecked F goes back to the code column; Insert adds a row above, Delete there removes it.
        Ui(Sub() sv.SetActiveCell(0, 2))
        Key(f.spr_sNtpcode, Keys.Enter)
        Assert.Equal(0, Ui(Function() sv.ActiveColumnIndex))
        ' Insert puts an empty row above the current one, pushing B1 down to row 1.
        Key(f.spr_sNtpcode, Keys.Insert)
        Assert.Equal({"", "B1"}, Ui(Function() {sv.Cells(0, 0).Text, sv.Cells(1, 0).Text}))
        ' Delete on the inserted row removes it, so B1 returns to row 0 and the sheet ends with 50
        ' rows.
        Key(f.spr_sNtpcode, Keys.Delete)
        Assert.Equal("B1|50", Ui(Function() sv.Cells(0, 0).Text & "|" & sv.RowCount))
    End Sub
End Class
