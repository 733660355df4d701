' Launcher.exe [EntryPoint [chart]]: signs in (Host.Start), opens the entry point (Host.Open) and runs the message
' loop until the last window closes; with no argument it lists the entry points to pick from.
Module Program
    <STAThread>
    Function Main(args As String()) As Integer
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim entry As String = If(args.Length > 0, args(0), "")
        Dim chart As String = If(args.Length > 1, args(1), "")
        If entry = "" Then
            Using pick As New PickForm(Host.EntryPoints)
                If pick.ShowDialog() <> DialogResult.OK Then Return 0
                entry = pick.Entry
                chart = pick.Chart
            End Using
        End If
        If Not Host.EntryPoints.Contains(entry, StringComparer.OrdinalIgnoreCase) Then
            Console.Error.WriteLine("Unknown entry point. Use one of: " & String.Join(", ", Host.EntryPoints))
            Return 2
        End If

        Dim user As cspVarSetup.clsVarSetup.userRecord
        Try
            user = Host.Start()
        Catch ex As UnauthorizedAccessException
            Console.Error.WriteLine(ex.Message)
            Return 1
        End Try
        Host.Open(entry, user, chart)

        ' The message loop runs until the last window is closed (none left: the entry refused or was modal).
        If Application.OpenForms.Count > 0 Then
            Dim ctx As New ApplicationContext()
            Dim watch As New Timer With {.Interval = 300}
            AddHandler watch.Tick, Sub()
                                       If Application.OpenForms.Count = 0 Then watch.Stop() : ctx.ExitThread()
                                   End Sub
            watch.Start()
            Application.Run(ctx)
        End If
        cspModCommon.modCommon.myCon.Close()
        Return 0
    End Function
End Module
