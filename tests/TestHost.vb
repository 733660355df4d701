' Test harness: the host's part (example/Launcher's Host) run once, the screens opened and driven on one UI
' thread of their own, the message boxes they raise answered and kept, and SQL for the rows a test inserts.
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports cspModCommon

Public Module TestHost
    Private ReadOnly started As New ManualResetEventSlim()
    Private uiThread As Thread
    Private invoker As Control
    Private watcher As Windows.Forms.Timer
    Private user As cspVarSetup.clsVarSetup.userRecord
    ' Exceptions that escaped an event handler on the UI thread; the next Ui call throws the first.
    Private ReadOnly uiErrors As New List(Of Exception)

    ''' <summary>Texts of the message boxes shown since the last Reset, answered with Answer.</summary>
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes

    Public ReadOnly Property CurrentUser As cspVarSetup.clsVarSetup.userRecord
        Get
            Return user
        End Get
    End Property

    Private Sub EnsureStarted()
        SyncLock started
            If uiThread IsNot Nothing Then started.Wait() : Return
            uiThread = New Thread(AddressOf UiMain) With {.IsBackground = True}
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End SyncLock
        started.Wait()
    End Sub

    Private Sub UiMain()
        invoker = New Control()
        invoker.CreateControl()
        Dim h = invoker.Handle
        watcher = New Windows.Forms.Timer With {.Interval = 100}
        AddHandler watcher.Tick, AddressOf AnswerDialogs
        watcher.Start()
        AddHandler Application.ThreadException, Sub(o, e) uiErrors.Add(e.Exception)
        user = Launcher.Host.Start()
        ' The month tables of the months around today, as other programs would have made them for the orders.
        For m = -2 To 1
            Dim ym = Format(Today.AddMonths(m), "yyyyMM")
            For Each t In {"jinryo01.jr", "jinryo01.jy", "jinryo01.ji", "mis01.jr", "mis01.jy", "mis01.ji", "cs2002.ch", "cs2002.hch", "cs2002.la"}
                modCommon.TableCreate(modCommon.myCon, "", t.Split("."c)(0), t.Split("."c)(1) & ym)
            Next
        Next
        started.Set()
        Application.Run()
    End Sub

    ' A modal box blocks the UI thread in its own loop, which still runs this timer: read it and answer it.
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse Not f.GetType().FullName.Contains("MessageBox") Then Continue For
            Dim text = String.Join(" ", AllControls(f).Select(Function(c) c.Text).Concat({GetType(Form).GetField("text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)?.ToString()}))
            Dim msgField = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Messages.Add(If(msgField?.GetValue(f)?.ToString(), text))
            f.DialogResult = If(f.CancelButton Is Nothing AndAlso Answer <> DialogResult.OK, DialogResult.OK, Answer)
        Next
    End Sub

    Private Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each ch As Control In c.Controls
            Yield ch
            For Each g In AllControls(ch)
                Yield g
            Next
        Next
    End Function

    ''' <summary>Runs the action on the UI thread and waits for it; its exception is thrown here.</summary>
    Public Sub Ui(action As Action)
        EnsureStarted()
        Dim err As Exception = Nothing
        invoker.Invoke(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               err = ex
                           End Try
                       End Sub)
        If err Is Nothing AndAlso uiErrors.Count > 0 Then err = uiErrors(0)
        uiErrors.Clear()
        If err IsNot Nothing Then Throw New Exception("On the UI thread: " & err.Message, err)
    End Sub

    Public Function Ui(Of T)(f As Func(Of T)) As T
        Dim r As T
        Ui(Sub() r = f())
        Return r
    End Function

    ''' <summary>Lets the UI thread handle what is queued (Shown, paints, timers) for a while.</summary>
    Public Sub Pump(Optional ms As Integer = 300)
        Dim until = Now.AddMilliseconds(ms)
        Do
            Ui(Sub() Application.DoEvents())
            Thread.Sleep(20)
        Loop While Now < until
    End Sub

    ''' <summary>Opens an entry point as the launcher does and returns the window it opened.</summary>
    Public Function Open(Of TForm As Form)(entryPoint As String, Optional chart As String = "") As TForm
        EnsureStarted()
        Try
            CloseAll()
        Catch ex As Exception
        End Try
        uiErrors.Clear()
        Messages.Clear()
        Ui(Sub() Launcher.Host.Open(entryPoint, user, chart))
        Pump()
        Return Ui(Function() Application.OpenForms.OfType(Of TForm)().LastOrDefault())
    End Function

    Public Sub CloseAll()
        Ui(Sub()
               For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                   f.Close()
                   f.Dispose()
               Next
           End Sub)
    End Sub

    ''' <summary>Runs SQL on a connection of its own; @p0, @p1 … take the values.</summary>
    Public Function Sql(text As String, ParamArray values As Object()) As DataTable
        EnsureStarted()
        Dim h = Function(k As String) Launcher.Host.Setting(k)
        Using con As New MySqlConnection($"Server={h("Server")};Port={h("Port")};Uid={h("User")};Pwd={h("Password")};SslMode=None;CharSet=utf8mb4")
            con.Open()
            Using cmd As New MySqlCommand(text, con)
                For i = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Dim dt As New DataTable
                Using r = cmd.ExecuteReader()
                    dt.Load(r)
                End Using
                Return dt
            End Using
        End Using
    End Function

    Public Function Scalar(text As String, ParamArray values As Object()) As Object
        Dim dt = Sql(text, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>A chart number no other test uses.</summary>
    Public Function NewChart() As String
        Return "T" & (DateTime.Now.Ticks Mod 100000000).ToString("00000000")
    End Function

    Private ReadOnly Inst As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>The point of a spread's cell (area "Cells") or column-header cell (area "ColumnHeader") on screen.</summary>
    Private Function CellPoint(spr As FarPoint.Win.Spread.FpSpread, row As Integer, col As Integer, area As String) As Point
        Dim hit = spr.GetType().GetMethod("HitTest", Inst)
        For y = 1 To spr.ClientSize.Height - 1 Step 3
            For px = 1 To spr.ClientSize.Width - 1 Step 5
                Dim args As Object() = {New Point(px, y), 0, 0}
                If hit.Invoke(spr, args).ToString() = area AndAlso CInt(args(1)) = row AndAlso CInt(args(2)) = col Then Return New Point(px + 2, y + 1)
            Next
        Next
        Throw New InvalidOperationException($"{area} {row},{col} is not on screen")
    End Function

    ''' <summary>Presses a mouse button on a spread's cell (or column header) as a user does; twice for a double click.</summary>
    Public Sub ClickCell(spr As FarPoint.Win.Spread.FpSpread, row As Integer, col As Integer, Optional button As MouseButtons = MouseButtons.Left,
                         Optional header As Boolean = False, Optional twice As Boolean = False)
        Ui(Sub()
               Dim pt = CellPoint(spr, row, col, If(header, "ColumnHeader", "Cells"))
               Dim ev As New MouseEventArgs(button, 1, pt.X, pt.Y, 0)
               spr.GetType().GetMethod("OnMouseDown", Inst).Invoke(spr, {ev})
               spr.GetType().GetMethod("OnMouseUp", Inst).Invoke(spr, {ev})
               If twice Then spr.GetType().GetMethod("OnMouseDoubleClick", Inst).Invoke(spr, {New MouseEventArgs(button, 2, pt.X, pt.Y, 0)})
           End Sub)
        Pump(100)
    End Sub

    Public ReadOnly PdfDir As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ''' <summary>The text of a PDF printed (into PdfDir) since before whose text holds the title; "" when none comes within a minute.
    ''' Its fonts drop some glyphs (digits, some Korean), so search ASCII or titles.</summary>
    Public Function Printed(before As HashSet(Of String), title As String) As String
        For i = 1 To 120
            For Each p In IO.Directory.GetFiles(PdfDir, "*.pdf").Where(Function(x) Not before.Contains(x))
                Dim txt = IO.Path.GetTempFileName()
                Process.Start(New ProcessStartInfo("pdftotext", $"""{p}"" ""{txt}""") With {.UseShellExecute = False}).WaitForExit()
                Dim text = IO.File.ReadAllText(txt)
                IO.File.Delete(txt)
                If text.Contains(title) Then before.Add(p) : Return text
            Next
            Threading.Thread.Sleep(500)
        Next
        Return ""
    End Function

    ''' <summary>Whether the window takes input, that is no modal window left it disabled.</summary>
    Public Function TakesInput(f As Form) As Boolean
        Dim x = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Return Ui(Function() CBool(x.GetMethod("IsEnabled", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(Nothing, {f.Handle})))
    End Function

    ''' <summary>Clicks a control as a user does (raises its Click through PerformClick where it has one).</summary>
    Public Sub Click(c As Control)
        Ui(Sub()
               If TypeOf c Is IButtonControl Then
                   DirectCast(c, IButtonControl).PerformClick()
               Else
                   c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
               End If
           End Sub)
        Pump(100)
    End Sub
End Module
