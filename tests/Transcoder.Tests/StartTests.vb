Imports System.Reflection
Imports AddIns.landezo.net

' The add-in loader looks beside the running exe; under the test runner that is the runner's own
' folder. So the start runs in a process of its own: this test assembly, run as an exe from the build
' folder (where the add-ins are), makes the default instance My.Forms.main as the program does,
' shows it (main_Load runs) and prints what main_Load filled in.
Module StartProbe
    Sub Main()
        If Environment.GetCommandLineArgs().Length = 3 Then Program.RunInProgram(Environment.GetCommandLineArgs()(1), Environment.GetCommandLineArgs()(2))
        Dim forms = GetType(main).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim form = CType(forms.GetType().GetProperty("main").GetValue(forms), main)
        form.Show()
        Console.WriteLine(String.Join("|", form.cmbFormat.Items.Cast(Of String)()))
        Console.WriteLine(form.cmbFormat.Text)
        Console.WriteLine(String.Join("|", form.cmbPre.Items.Cast(Of String)()))
        Console.WriteLine(String.Join("|", form.cmbPost.Items.Cast(Of String)()))
        Console.WriteLine(String.Join("|", form.cmbCoverArtAddins.Items.Cast(Of String)()))
        Console.WriteLine(String.Join("|", form._galLanguage.Gallery.Groups(0).Items.Cast(Of Object)().Select(Function(i) i.Caption)))
        Console.WriteLine(form._btnStart.Caption)
        Environment.Exit(0)
    End Sub
End Module

Public Class StartTests

    <Fact>
    Public Sub MainLoad_FillsAddInListsAndCaptions()
        Dim probe As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Transcoder.Tests.exe") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        probe.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p = Diagnostics.Process.Start(probe)
            Dim ran = p.WaitForExit(60000)
            If Not ran Then p.Kill()
            Assert.True(ran, "main_Load did not run through (an error box?)")
            Dim lines = p.StandardOutput.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal({"Advanced Audio Coding (AAC)", "Advanced Audio Coding (AAC)", "None|Normalize loudness (EBU R128)",
                          "None|Add to playlist (M3U)", "Local cover folder", "Deutsch|Español|Français|Italiano|English", "Start"}, lines)
        End Using
    End Sub

End Class
