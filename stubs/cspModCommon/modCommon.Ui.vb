' Replacement for the maker's library cspModCommon, written from its callers in lannoLia: messages, progress, combos and form helpers.
Namespace cspModCommon
    Public Enum MsgIcon
        None = 0
        Information = 1
        Question = 2
        Warning = 3
        [Error] = 4
    End Enum

    Partial Module modCommon
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As Object = MsgIcon.Information, Optional title As String = "") As DialogResult
            Dim ic As MessageBoxIcon
            If TypeOf icon Is MessageBoxIcon Then Return MessageBox.Show(text, If(String.IsNullOrEmpty(title), "알림", title), buttons, DirectCast(icon, MessageBoxIcon))
            Select Case CInt(If(icon, 0))
                Case 1 : ic = MessageBoxIcon.Information
                Case 2 : ic = MessageBoxIcon.Question
                Case 3 : ic = MessageBoxIcon.Warning
                Case 4 : ic = MessageBoxIcon.Error
                Case Else : ic = MessageBoxIcon.None
            End Select
            If buttons = MessageBoxButtons.YesNo AndAlso ic = MessageBoxIcon.Information Then ic = MessageBoxIcon.Question
            Return MessageBox.Show(text, If(String.IsNullOrEmpty(title), "알림", title), buttons, ic)
        End Function

        ' A box with up to three named buttons; returns 1, 2 or 3 (0 when closed).
        Public Function MyMsg(text As String, b1 As String, b2 As String, b3 As String, Optional defaultButton As Integer = 1, Optional title As String = "") As Integer
            Using f As New Form With {.Text = If(title = "", "선택", title), .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterScreen,
                                      .MinimizeBox = False, .MaximizeBox = False, .ClientSize = New Size(360, 120), .ShowInTaskbar = False}
                f.Controls.Add(New Label With {.Text = text, .AutoSize = False, .Bounds = New Rectangle(12, 12, 336, 50)})
                Dim result = 0
                Dim x = 12
                Dim i = 0
                For Each cap In {b1, b2, b3}
                    i += 1
                    If String.IsNullOrEmpty(cap) Then Continue For
                    Dim n = i
                    Dim b As New Button With {.Text = cap, .Bounds = New Rectangle(x, 76, 106, 30)}
                    AddHandler b.Click, Sub()
                                            result = n
                                            f.Close()
                                        End Sub
                    f.Controls.Add(b)
                    If n = defaultButton Then f.AcceptButton = b
                    x += 114
                Next
                f.ShowDialog()
                Return result
            End Using
        End Function

        ' ---- progress shown over a control ----
        Private _bar As Panel
        Private _barPb As ProgressBar
        Private _barLbl As Label

        Public Sub BarShow(owner As Control, text As String)
            BarDispose()
            Dim host As Control = If(owner?.FindForm(), owner)
            If host Is Nothing Then Return
            _bar = New Panel With {.Size = New Size(320, 60), .BorderStyle = BorderStyle.FixedSingle, .BackColor = Color.White}
            _barLbl = New Label With {.Text = text, .Bounds = New Rectangle(8, 6, 300, 20)}
            _barPb = New ProgressBar With {.Bounds = New Rectangle(8, 30, 300, 20)}
            _bar.Controls.Add(_barLbl) : _bar.Controls.Add(_barPb)
            host.Controls.Add(_bar)
            _bar.Location = New Point(Math.Max(0, (host.ClientSize.Width - _bar.Width) \ 2), Math.Max(0, (host.ClientSize.Height - _bar.Height) \ 2))
            _bar.BringToFront()
            _bar.Refresh()
        End Sub

        Public Sub BarValue(value As Integer, max As Integer, Optional text As String = Nothing)
            If _bar Is Nothing Then Return
            _barPb.Maximum = Math.Max(max, 1)
            _barPb.Value = Math.Max(0, Math.Min(value, _barPb.Maximum))
            If text IsNot Nothing Then _barLbl.Text = text & $" ({value}/{max})"
            _bar.Refresh()
        End Sub

        Public Sub BarDispose()
            If _bar Is Nothing Then Return
            _bar.Parent?.Controls.Remove(_bar)
            _bar.Dispose()
            _bar = Nothing
        End Sub

        ' ---- a waiting panel the form owns ----
        Public Sub Panel_Show(owner As Control, pnl As Control, text As String)
            If pnl Is Nothing Then Return
            If owner IsNot Nothing AndAlso pnl.Parent Is Nothing Then owner.Controls.Add(pnl)
            Dim parent = If(pnl.Parent, owner)
            If parent IsNot Nothing Then pnl.Location = New Point(Math.Max(0, (parent.ClientSize.Width - pnl.Width) \ 2), Math.Max(0, (parent.ClientSize.Height - pnl.Height) \ 2))
            Panel_Loading(pnl, text)
        End Sub

        Public Sub Panel_Loading(pnl As Control, text As String)
            If pnl Is Nothing Then Return
            Dim lbl = pnl.Controls.OfType(Of Label)().FirstOrDefault()
            If lbl Is Nothing Then
                lbl = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter}
                pnl.Controls.Add(lbl)
            End If
            lbl.Text = text
            pnl.Visible = True
            pnl.BringToFront()
            pnl.Refresh()
        End Sub

        Public Sub Panel_Hide(pnl As Control)
            If pnl IsNot Nothing Then pnl.Visible = False
        End Sub

        ' True when a form of that name is already open (it is brought to the front when activate).
        Public Function FormActing(formName As String, Optional activate As Boolean = True) As Boolean
            For Each f As Form In Application.OpenForms
                If String.Equals(f.Name, formName, StringComparison.OrdinalIgnoreCase) Then
                    If activate Then
                        If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                        f.Activate() : f.BringToFront()
                    End If
                    Return True
                End If
            Next
            Return False
        End Function

        ' ---- combos: items show "code name" and keep the code as value ----
        Public Sub ComboSet_Doctor(cmb As Object, ymd As String, Optional listAll As Boolean = False, Optional all As Boolean = False, Optional hanbang As Boolean = False)
            If ymd = "" Then ymd = Now.ToString("yyyyMMdd")
            Dim sql = "SELECT doctor_code, MAX(doctor_myung) AS myung FROM doctor WHERE doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd)"
            If Not all Then sql &= If(hanbang, " AND doctor_kwamok >= '80'", " AND doctor_kwamok < '80'")
            FillCombo(cmb, My_SELECT(myCon, sql & " GROUP BY doctor_code ORDER BY doctor_code", WSREC.DBDir, New With {ymd}), listAll)
        End Sub

        Public Sub ComboSet_Ward(cmb As Object, Optional listAll As Boolean = False)
            FillCombo(cmb, My_SELECT(myCon, "SELECT bsb_station, bsb_stationname FROM bsbase WHERE bsb_index = '1' ORDER BY bsb_station", WSREC.DBDir), listAll)
        End Sub

        ' The stations (bsbase index 1): "01 1병동".
        Public Sub ComboSet_Station(cmb As Object, Optional listAll As Boolean = False)
            FillCombo(cmb, My_SELECT(myCon, "SELECT bsb_station, bsb_stationname FROM bsbase WHERE bsb_index = @index ORDER BY bsb_station", WSREC.DBDir, param:=New With {.index = "1"}), listAll)
        End Sub

        Public Sub ComboSet_Saup(cmb As Object, ymd As String, Optional listAll As Boolean = False, Optional all As Boolean = False, Optional hanbang As Boolean = False)
            If ymd = "" Then ymd = Now.ToString("yyyyMMdd")
            Dim dt = My_SELECT(myCon, "SELECT DISTINCT doctor_saup, '' AS nm FROM doctor WHERE doctor_ymd <= @ymd AND (doctor_jungji = '' OR doctor_jungji >= @ymd) ORDER BY doctor_saup", WSREC.DBDir, New With {ymd})
            For Each r As DataRow In dt.Rows
                Dim i = CInt(Val(r(0)))
                r(1) = If(i >= 0 AndAlso i <= WKSREC.GetUpperBound(0) AndAlso Not String.IsNullOrEmpty(WKSREC(i).Name), WKSREC(i).Name, "사업자")
            Next
            FillCombo(cmb, dt, listAll)
        End Sub

        Private Sub FillCombo(cmb As Object, dt As DataTable, listAll As Boolean)
            Dim c = DirectCast(cmb, ComboBox)
            c.DataSource = Nothing
            c.Items.Clear()
            If listAll Then csCombo.ItemsAdd(c, "00 전체", "")
            For Each r As DataRow In dt.Rows
                csCombo.ItemsAdd(c, $"{r(0)} {r(1)}", r(0).ToString())
            Next
            If c.Items.Count > 0 Then c.SelectedIndex = 0
        End Sub

        ' A chart box: typing a chart number or a name and Enter finds the patient in wj; Tag keeps the chart.
        Public Sub txtChartEvent_Setting(txt As Control)
            AddHandler txt.TextChanged, Sub()
                                            Dim m = Text.RegularExpressions.Regex.Match(txt.Text, "^\s*(\S+)\s*\(")
                                            txt.Tag = If(m.Success, m.Groups(1).Value, "")
                                        End Sub
            AddHandler txt.KeyDown, Sub(s, e)
                                        If e.KeyCode <> Keys.Enter Then Return
                                        Dim t = txt.Text.Trim()
                                        If t = "" Then txt.Tag = "" : Return
                                        Dim key = t.Split("("c)(0).Trim()
                                        Dim dt = My_SELECT(myCon, "SELECT wj_chart, wj_suname FROM wj WHERE wj_chart = @key OR wj_suname = @key ORDER BY wj_chart LIMIT 2", WSREC.DBDir, param:=New With {.key = key})
                                        If dt.Rows.Count = 1 Then
                                            txt.Text = $"{dt.Rows(0)(0)} ({dt.Rows(0)(1)})"
                                        ElseIf dt.Rows.Count = 0 Then
                                            txt.Tag = ""
                                            Msg("해당 환자가 없습니다.", MessageBoxButtons.OK, MsgIcon.Information, "")
                                        Else
                                            txt.Tag = ""
                                            Msg("같은 이름의 환자가 여럿입니다. 차트번호로 입력하세요.", MessageBoxButtons.OK, MsgIcon.Information, "")
                                        End If
                                    End Sub
        End Sub

        ' Saves the sizes of the form's docked controls ("name=w,h") and splitter positions ("name.split=n"), and applies them back.
        Public Sub ControlsSize_MakeCollection(owner As Control, ByRef setting As Specialized.StringCollection)
            setting = New Specialized.StringCollection
            For Each c In AllControls(owner)
                If c.Name <> "" AndAlso c.Dock <> DockStyle.None AndAlso c.Dock <> DockStyle.Fill Then setting.Add($"{c.Name}={c.Width},{c.Height}")
                Dim sp = TryCast(c, SplitContainer)
                If sp IsNot Nothing AndAlso sp.Name <> "" Then setting.Add($"{sp.Name}.split={sp.SplitterDistance}")
            Next
        End Sub

        Public Sub ControlsSize_Load(owner As Control, setting As Specialized.StringCollection)
            If setting Is Nothing OrElse setting.Count = 0 Then Return
            Dim map = AllControls(owner).Where(Function(c) c.Name <> "").GroupBy(Function(c) c.Name).ToDictionary(Function(g) g.Key, Function(g) g.First())
            For Each part In setting
                Dim kv = part.Split("="c)
                If kv.Length <> 2 Then Continue For
                Dim c As Control = Nothing
                If kv(0).EndsWith(".split") Then
                    If map.TryGetValue(kv(0).Replace(".split", ""), c) AndAlso TypeOf c Is SplitContainer Then
                        Try : DirectCast(c, SplitContainer).SplitterDistance = CInt(kv(1)) : Catch : End Try
                    End If
                ElseIf map.TryGetValue(kv(0), c) Then
                    Dim wh = kv(1).Split(","c)
                    If c.Dock = DockStyle.Left OrElse c.Dock = DockStyle.Right Then c.Width = CInt(wh(0)) Else c.Height = CInt(wh(1))
                End If
            Next
        End Sub

        Private Iterator Function AllControls(root As Control) As IEnumerable(Of Control)
            For Each c As Control In root.Controls
                Yield c
                For Each cc In AllControls(c)
                    Yield cc
                Next
            Next
        End Function

        ' Sets up column index of a DevComponents SuperGrid panel (late-bound): name/header, width, read-only, alignment; colType "B" = check boxes.
        Public Sub SetGrid(grid As Object, index As Integer, width As Integer, header As String, align As Object, Optional editType As String = "", Optional colType As String = "", Optional readOnlyCol As Boolean = True)
            Dim col As Object = grid.Columns(index)
            col.Name = header
            col.HeaderText = header
            col.Width = width
            col.ReadOnly = readOnlyCol
            col.CellStyles.Default.Alignment = align
            If colType = "B" Then
                Dim t = CObj(col).GetType().Assembly.GetTypes().FirstOrDefault(Function(x) x.Name = "GridCheckBoxXEditControl")
                If t IsNot Nothing Then col.EditorType = t
            End If
        End Sub

        ' The hospital logo (logo.png beside the program), if there is one.
        Public Sub LogoSearch(ByRef img As Image)
            Dim p = IO.Path.Combine(APPPATH, "logo.png")
            img = If(IO.File.Exists(p), Image.FromFile(p), Nothing)
        End Sub
    End Module

    Public Class ComboItemX
        Public Property Text As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class csCombo
        Public Shared Sub ItemsAdd(cmb As Object, text As String, value As Object)
            DirectCast(cmb, ComboBox).Items.Add(New ComboItemX With {.Text = text, .Value = value})
        End Sub

        ' The value of the chosen item (its Value, the bound value, or the code before the first space); setting it selects that item.
        Public Shared Property SelectedValue(cmb As Object, Optional part As Integer = 0) As String
            Get
                Dim c = TryCast(cmb, ComboBox)
                If c Is Nothing Then Return ""
                If c.SelectedIndex >= 0 Then Return ValueOf(c, c.SelectedItem)
                Dim t = c.Text.Trim()
                If t = "" Then Return ""
                Return t.Split(" "c)(0)
            End Get
            Set(value As String)
                Dim c = DirectCast(cmb, ComboBox)
                For i = 0 To c.Items.Count - 1
                    If ValueOf(c, c.Items(i)) = value Then c.SelectedIndex = i : Return
                Next
                c.SelectedIndex = -1
            End Set
        End Property

        Private Shared Function ValueOf(c As ComboBox, it As Object) As String
            If it Is Nothing Then Return ""
            If TypeOf it Is ComboItemX Then Return CStr(If(DirectCast(it, ComboItemX).Value, ""))
            If c.ValueMember <> "" Then
                Dim p = it.GetType().GetProperty(c.ValueMember)
                If p IsNot Nothing Then Return CStr(If(p.GetValue(it), ""))
            End If
            Dim pv = it.GetType().GetProperty("Value")
            If pv IsNot Nothing AndAlso Not it.GetType().Name.StartsWith("KeyValuePair") Then Return CStr(If(pv.GetValue(it), ""))
            Return it.ToString().Trim().Split(" "c)(0)
        End Function
    End Class

    Public Class ClickColor
        Public Shared ToosukOrder As Color = Color.FromArgb(255, 220, 180)
        Public Shared BackColor_Mc As Color = Color.FromArgb(220, 235, 255)
    End Class
End Namespace
