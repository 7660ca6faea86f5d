' Stand-in for one member of Visual Basic's run-time library that fails under Mono: My.Computer.Network's
' DownloadFile with showUI True throws in Mono's progress dialog (a NullReferenceException in its
' constructor). This Network downloads the same way, without that dialog; the rest is the run-time's own.
' Compiled into each program, since My.Computer belongs to the program's own assembly.
Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Network As New NetworkWithoutDialog
    End Class

    Friend Class NetworkWithoutDialog
        Inherits Global.Microsoft.VisualBasic.Devices.Network

        Public Overloads Sub DownloadFile(ByVal address As String, ByVal destinationFileName As String, ByVal userName As String, ByVal password As String, ByVal showUI As Boolean, ByVal connectionTimeout As Integer, ByVal overwrite As Boolean)
            MyBase.DownloadFile(address, destinationFileName, userName, password, False, connectionTimeout, overwrite)
        End Sub
    End Class

End Namespace
