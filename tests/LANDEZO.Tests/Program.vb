Imports System.Reflection

' The running LANDEZO as the program makes it: the default instance of Main (My.Forms.Main), shown,
' which runs its start-up (Main_Load). A closed window gives a new one on the next call.
Public Module Program

    Public Function MainForm() As LANDEZO.net.Main
        Dim forms As Object = GetType(LANDEZO.net.Main).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim main As LANDEZO.net.Main = forms.GetType().GetProperty("Main").GetValue(forms)
        If Not main.Visible Then main.Show()
        System.Windows.Forms.Application.DoEvents()
        Return main
    End Function

    ' The program's folder (My.Application.Info.DirectoryPath).
    Public ReadOnly Property AppDir As String = Path.GetDirectoryName(GetType(LANDEZO.net.Main).Assembly.Location)

    ' A 16-bit stereo 44.1 kHz WAV of a tone, made by ffmpeg; other extensions give that format.
    Public Function MakeAudio(ByVal file As String, Optional ByVal seconds As Double = 1, Optional ByVal extraArgs As String = "") As String
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        Dim p = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -y -f lavfi -i sine=frequency=440:duration=" & seconds.ToString(Globalization.CultureInfo.InvariantCulture) & " -ac 2 -ar 44100 " & extraArgs & " """ & file & """") With {.UseShellExecute = False})
        p.WaitForExit()
        Return file
    End Function

    ' A user's click on a ribbon/menu item of the DotNetBar stand-in: runs the handlers joined to it.
    Public Sub Click(ByVal item As Object)
        item.GetType().GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, Type.EmptyTypes, Nothing).Invoke(item, Nothing)
    End Sub

    ' A user's click on a plain WinForms control (e.g. the file list after selecting rows).
    Public Sub ClickControl(ByVal c As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ' Runs action and answers each message box it opens with the button named answer ("Yes", "No").
    Public Sub Answering(ByVal answer As String, ByVal action As Action)
        WhileTicking(Sub() System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(f) f.Modal).SelectMany(Function(f) f.Controls.OfType(Of System.Windows.Forms.Button)()).Where(Function(b) b.Text.Replace("&", "") = answer).ToList().ForEach(Sub(b) b.PerformClick()), action)
    End Sub

    ' Runs action while tick runs every 200 ms on the window thread, as a user answering the dialogs that action opens.
    Public Sub WhileTicking(ByVal tick As Action, ByVal action As Action)
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick, Sub() tick()
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
    End Sub

    ' Answers the open-file dialog that action shows as a user does: the names typed into its file name box, then Open.
    Public Sub ChoosingFiles(ByVal names As String, ByVal action As Action)
        Dim answered = False
        WhileTicking(Sub()
                         Dim dlg = System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().FirstOrDefault(Function(f) f.Modal)
                         If dlg Is Nothing OrElse answered Then Return
                         answered = True
                         Dim all = New List(Of System.Windows.Forms.Control)
                         Dim add As Action(Of System.Windows.Forms.Control) = Sub(c)
                                                                                  all.Add(c)
                                                                                  For Each child As System.Windows.Forms.Control In c.Controls : add(child) : Next
                                                                              End Sub
                         add(dlg)
                         all.OfType(Of System.Windows.Forms.ComboBox)().First(Function(c) c.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown).Text = names
                         all.OfType(Of System.Windows.Forms.Button)().First(Function(b) b.Text.Replace("&", "") = "Open").PerformClick()
                     End Sub, action)
    End Sub

    ' Starts stubs/WebServer on 127.0.0.1:port serving root, and sends the program's web requests through it while action runs.
    Public Sub WithWebServer(ByVal root As String, ByVal port As Integer, ByVal action As Action)
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "WebServer", "bin", "Debug", "WebServer.exe")
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port & " """ & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Try
            server.StandardOutput.ReadLine() ' it is listening
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port)
            action()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
            server.Kill()
        End Try
    End Sub

    ' A user's double-click on a WinForms control: runs its DoubleClick handlers.
    Public Sub DoubleClick(ByVal control As System.Windows.Forms.Control)
        GetType(System.Windows.Forms.Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {EventArgs.Empty})
    End Sub

    ' Runs action and closes each modal window (message box) it opens, as the user's OK would; gives
    ' the messages of the message boxes, in order.
    Public Function ClosingDialogs(ByVal action As Action) As List(Of String)
        Dim shown As New List(Of String)
        WhileTicking(Sub()
                         For Each f In System.Windows.Forms.Application.OpenForms.Cast(Of System.Windows.Forms.Form)().Where(Function(w) w.Modal).ToList()
                             Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                             If msg IsNot Nothing Then shown.Add(CStr(msg.GetValue(f)))
                             f.Close()
                         Next
                     End Sub, action)
        Return shown
    End Function

End Module
