Imports System.Reflection
Imports AddIns.landezo.net

' The running transcoder for the job tests. Its add-in loader looks beside the running exe, which under the
' test runner is the runner's own folder; so RanInProgram reruns this test assembly as an exe from the build
' folder (StartTests.vb's StartProbe hands the arguments to RunInProgram) and runs a test's body there, on the
' default instance My.Forms.main shown as the program shows it (main_Load run, add-ins listed).
Public Module Program

    Public Function MainForm() As main
        Dim forms = GetType(main).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim form = CType(forms.GetType().GetProperty("main").GetValue(forms), main)
        If Not form.Visible Then form.Show()
        System.Windows.Forms.Application.DoEvents()
        Return form
    End Function

    Private InTheProgram As Boolean

    ' Called first by a test: outside the program it reruns the test there (its failure failing the test) and
    ' returns True; inside it returns False, and the test goes on.
    Public Function RanInProgram(ByVal test As Object, <Runtime.CompilerServices.CallerMemberName> Optional ByVal name As String = Nothing) As Boolean
        If InTheProgram Then Return False
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Transcoder.Tests.exe") & """ " & test.GetType().FullName & " " & name) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        ' A home of its own: the program's settings and defaults file (~/GXT) start as on a first start.
        psi.EnvironmentVariables("HOME") = NewDir()
        Using p = Process.Start(psi)
            Dim output = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(120000) Then p.Kill()
            Assert.True(p.HasExited AndAlso p.ExitCode = 0, name & ": " & output.Result)
        End Using
        Return True
    End Function

    ' The child's side (from StartProbe.Main): runs the test and exits 0, or prints its failure and exits 1.
    Public Sub RunInProgram(ByVal testClass As String, ByVal test As String)
        InTheProgram = True
        Try
            Dim t = GetType(Program).Assembly.GetType(testClass)
            t.GetMethod(test).Invoke(Activator.CreateInstance(t), Nothing)
            Environment.Exit(0)
        Catch ex As TargetInvocationException
            Console.WriteLine(ex.InnerException.ToString())
            Environment.Exit(1)
        End Try
    End Sub

    ' A user's click on a ribbon item: the item's click as the ribbon button raises it.
    Public Sub Click(ByVal item As DevExpress.XtraBars.BarItem)
        GetType(DevExpress.XtraBars.BarItem).GetMethod("PerformClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, Nothing)
    End Sub

    ' A user's click on a button or other control: its OnClick, which runs the handlers joined to its Click.
    Public Sub Press(ByVal c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Rows 0, 1, ... of the file list selected, the others not.
    Public Sub SelectOnly(ByVal f As main, ParamArray rows As Integer())
        f.gridFiles.GridControl.ClearSelection()
        For Each r In rows
            f.gridFiles.SelectRow(r)
        Next
    End Sub

    ' A tone of the given seconds made by ffmpeg, its format by the extension, with tags title/artist/album.
    Public Function MakeAudio(ByVal file As String, Optional ByVal seconds As Double = 1, Optional ByVal title As String = "Tone", Optional ByVal artist As String = "The Artist", Optional ByVal album As String = "The Album") As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Process.Start(New ProcessStartInfo("ffmpeg", "-nostdin -v quiet -y -f lavfi -i sine=frequency=440:duration=" & seconds.ToString(Globalization.CultureInfo.InvariantCulture) &
                                           " -ac 2 -ar 44100 -metadata title=""" & title & """ -metadata artist=""" & artist & """ -metadata album=""" & album & """ """ & file & """") With {.UseShellExecute = False}).WaitForExit()
        Return file
    End Function

    ' Lets the program run (its timers, its events) until done() holds or the time is up; gives done().
    Public Function Until(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim t = Stopwatch.StartNew()
        While Not done() AndAlso t.ElapsedMilliseconds < ms
            System.Windows.Forms.Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return done()
    End Function

    ' A new empty folder for a test's files.
    Public Function NewDir() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "txtests-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

End Module
