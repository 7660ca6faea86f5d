' Stand-in add-ins of the transcoder: the external tool they hand the audio work to.
Namespace StockAddIns
    Module Tool
        ' Quoted for the command line; the program's Windows separators become the system's for ffmpeg.
        Public Function Q(ByVal path As String) As String
            Return """" & path.Replace("\"c, IO.Path.DirectorySeparatorChar) & """"
        End Function

        ' Runs ffmpeg with the given arguments and waits: True when it ends without error.
        Public Function Ffmpeg(ByVal args As String) As Boolean
            Dim psi As New Diagnostics.ProcessStartInfo("ffmpeg", "-y -v error -nostdin " & args)
            psi.UseShellExecute = False
            psi.CreateNoWindow = True
            Using p = Diagnostics.Process.Start(psi)
                p.WaitForExit()
                Return p.ExitCode = 0
            End Using
        End Function

        ' The folder of this add-in DLL (the program's folder).
        Public Function Here() As String
            Return Path.GetDirectoryName(GetType(Tool).Assembly.Location)
        End Function
    End Module
End Namespace
