' Replacement for the maker's library ComPublic, written from its callers in lannoLia:
' the ward's inpatient list hosted beside the record tabs. It lists the patients admitted on
' the host's date (IPublicMainSchedule.Schedule) for a station and ward (it, ich, bsh, bsbase), and
' picking one hands its JdIbRecord to the host's IPublicMainBy.Read_IB.
Namespace ComPublic
    Public Class frmJdIb
        Inherits UserControl

        Public Property Public_Main As Object
        Public ReadOnly Grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .RowHeadersVisible = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False,
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}
        Private ReadOnly lblCount As New Label With {.Dock = DockStyle.Top, .Height = 18}
        Private ymd As String = ""

        Public Sub New()
            Dim cols = {"room", "병실", "chart", "차트", "suname", "이름", "sexnai", "성별/나이", "yuhyung", "유형", "ibymd", "입원일"}
            For i = 0 To cols.Length - 1 Step 2
                Grid.Columns.Add(cols(i), cols(i + 1))
            Next
            Controls.Add(Grid)
            Controls.Add(lblCount)
            ' The clicked row: under Mono CellClick comes before the click selects it.
            AddHandler Grid.CellClick, Sub(s, e) If e.RowIndex >= 0 Then Picked(Grid.Rows(e.RowIndex))
            AddHandler Grid.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Enter Then Picked(Grid.SelectedRows.Cast(Of DataGridViewRow)().FirstOrDefault()) : e.Handled = True
                                     End Sub
        End Sub

        Private Function HostDate() As String
            Dim s = TryCast(Public_Main, IPublicMainSchedule)
            Return If(s Is Nothing, Now, s.Schedule).ToString("yyyyMMdd")
        End Function

        ' Lists the inpatients of the host's date; Station/Ward "" (or "00") means all. The row of
        ' Chart is selected again without calling Read_IB.
        Public Sub mSearch(Chart As String, Station As String, Ward As String)
            ymd = HostDate()
            Dim sql = "SELECT it_chart, it_ibymd, it_suname, it_jinchal, it_teymd, it_sex, it_birthday, ch_yuhyung, ch_saup, " &
                "IFNULL((SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart AND bsh_ibymd = it_ibymd AND bsh_ymd <= @ymd ORDER BY bsh_ymd DESC LIMIT 1), it_bscode) AS bscode " &
                "FROM it INNER JOIN ich ON ch_itauto = it_auto " &
                "WHERE it_dc <> '1' AND it_ibymd <= @ymd AND (it_teymd = '' OR it_teymd >= @ymd) " &
                "AND ch_startymd <= @ymd AND (ch_endymd = '' OR ch_endymd >= @ymd) HAVING 1 = 1"
            ' bscode = ward (3) + room; a station owns wards (bsbase index 2).
            If Station <> "" AndAlso Station <> "00" Then sql &= " AND LEFT(bscode, 3) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = @Station)"
            If Ward <> "" AndAlso Ward <> "00" Then sql &= " AND LEFT(bscode, 3) = @Ward"
            sql &= " ORDER BY bscode, it_chart"
            Dim dt = Sel(sql, param:=New With {ymd, .Station = Station & "", .Ward = Ward & ""})
            Grid.Rows.Clear()
            For Each r As DataRow In dt.Rows
                Dim jd As New JdIbRecord With {.Chart = r("it_chart") & "", .Ibymd = r("it_ibymd") & "", .suName = r("it_suname") & "",
                    .Jinchal = r("it_jinchal") & "", .Teymd = r("it_teymd") & "", .sex = r("it_sex") & "", .Yuhyung = r("ch_yuhyung") & "",
                    .Saup = r("ch_saup") & "", .bsCode = r("bscode") & "", .nai = Age(r("it_birthday") & "", ymd)}
                Dim i = Grid.Rows.Add(Strings.Left(jd.bsCode, 3) & "-" & Mid(jd.bsCode, 4), jd.Chart, jd.suName, jd.sex & "/" & jd.nai, jd.Yuhyung, Dtxt(jd.Ibymd))
                Grid.Rows(i).Tag = jd
            Next
            Grid.ClearSelection()
            For Each row As DataGridViewRow In Grid.Rows
                If Chart <> "" AndAlso CType(row.Tag, JdIbRecord).Chart = Chart Then row.Selected = True : Grid.CurrentCell = row.Cells(0)
            Next
            lblCount.Text = $"재원 {Grid.Rows.Count}명"
            SetColor_BsDataExists(ymd)
        End Sub

        Private Shared Function Age(birthday As String, ymd As String) As String
            If Len(birthday) < 8 OrElse Not IsNumeric(birthday) Then Return ""
            Dim a = CInt(Strings.Left(ymd, 4)) - CInt(Strings.Left(birthday, 4))
            If Mid(ymd, 5, 4) < Mid(birthday, 5, 4) Then a -= 1
            Return a.ToString()
        End Function

        Private Sub Picked(row As DataGridViewRow)
            If row Is Nothing Then Return
            Dim host = TryCast(Public_Main, IPublicMainBy)
            If host IsNot Nothing Then host.Read_IB(CType(row.Tag, JdIbRecord))
        End Sub

        ' Marks the patients that already have nursing notes (ns) on ymd.
        Public Sub SetColor_BsDataExists(ymd As String)
            If Grid.Rows.Count = 0 Then Return
            Dim dt = Sel("SELECT DISTINCT ns_chart FROM ns WHERE ns_ymd = @ymd AND ns_dc <> '1'", param:=New With {.ymd = ymd & ""})
            Dim done = dt.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0) & "")).ToList()
            For Each row As DataGridViewRow In Grid.Rows
                Dim jd = CType(row.Tag, JdIbRecord)
                row.DefaultCellStyle.BackColor = If(done.Contains(jd.Chart), Color.Honeydew, GetRowColor(jd, ymd))
            Next
        End Sub

        ' ich.etc4 holds the DRG flag: returns {label, colour} for the list's 구분 column.
        Public Shared Function IchEtc4ToArray(etc4 As String) As Object()
            Select Case Trim(etc4 & "")
                Case "" : Return {"", Color.White}
                Case "1" : Return {"DRG", Color.LightSkyBlue}
                Case Else : Return {Trim(etc4), Color.LightYellow}
            End Select
        End Function

        ' Row colour of an admission on ymd: admitted that day, leaving by that day, or neither.
        Public Shared Function GetRowColor(it As Object, ymd As String) As Color
            Dim ib = "", te = ""
            Try
                ib = Trim(it.ibymd & "") : te = Trim(it.teymd & "")
            Catch ex As MissingMemberException
            End Try
            If te <> "" AndAlso te <= ymd Then Return Color.MistyRose
            If ib = ymd Then Return Color.LightCyan
            Return Color.White
        End Function
    End Class
End Namespace
