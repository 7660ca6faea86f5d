Namespace AddIns.landezo.net
''' <summary>
''' Asks the update site for the newest revision and, when it is newer than this one, shows what
''' is new, fetches the setup and runs it.
''' </summary>
Public Class cAutoUpdate
    Friend Const UpdateSite As String = "http://down.updates.example/update/"

    Public Sub AutoUpdate()
        Dim tmp As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\"
        Try
            My.Computer.Network.DownloadFile(UpdateSite & "gxau.html", tmp & "gxau.cfg", "", "", True, 100000, True)
            If My.Application.Info.Version.Revision >= CLng(My.Computer.FileSystem.ReadAllText(tmp & "gxau.cfg")) Then
                MsgBox("No update available.", MsgBoxStyle.Information)
                Exit Sub
            End If
            My.Computer.Network.DownloadFile(UpdateSite & "update.html", tmp & "update.cfg", "", "", True, 100000, True)
            If MsgBox(My.Computer.FileSystem.ReadAllText(tmp & "update.cfg"), MsgBoxStyle.YesNo, "Proceed?") = MsgBoxResult.No Then Exit Sub
            My.Computer.Network.DownloadFile(UpdateSite & "setup.exe", tmp & "setup.exe", "", "", True, 100000, True)
            If MsgBox("Run AutoUpdate and close the Transcoder?", MsgBoxStyle.YesNo, "Question!") = MsgBoxResult.Yes Then
                Shell(tmp & "setup.exe", AppWinStyle.NormalFocus)
                End
            End If
        Catch ex As Exception
            MsgBox("Error during autoupdate: " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
End Class
End Namespace
